Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.cmb_monitor_touch.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_monitor_touch.Location = New System.Drawing.Point(197, 217)
        Me.cmb_monitor_touch.Name = "cmb_monitor_touch"
        Me.cmb_monitor_touch.Size = New System.Drawing.Size(78, 23)
        Me.cmb_monitor_touch.TabIndex = 115
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(103, 221)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(90, 15)
        Me.Label105.TabIndex = 79
        Me.Label105.Text = "Monitor Touch?"
        '
        'cmb_pedir_garcom_app
        '
        Me.cmb_pedir_garcom_app.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_pedir_garcom_app.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pedir_garcom_app.FormattingEnabled = True
        Me.cmb_pedir_garcom_app.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_pedir_garcom_app.Location = New System.Drawing.Point(197, 186)
        Me.cmb_pedir_garcom_app.Name = "cmb_pedir_garcom_app"
        Me.cmb_pedir_garcom_app.Size = New System.Drawing.Size(78, 23)
        Me.cmb_pedir_garcom_app.TabIndex = 114
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(63, 189)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(130, 15)
        Me.Label97.TabIndex = 77
        Me.Label97.Text = "Pedir Garçom no App?"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button4)
        Me.GroupBox11.Controls.Add(Me.txt_local_backup)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox11.Location = New System.Drawing.Point(231, 109)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(572, 65)
        Me.GroupBox11.TabIndex = 111
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Caminho para backup"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(521, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 25)
        Me.Button4.TabIndex = 113
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'txt_local_backup
        '
        Me.txt_local_backup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_local_backup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_local_backup.Location = New System.Drawing.Point(10, 26)
        Me.txt_local_backup.Name = "txt_local_backup"
        Me.txt_local_backup.Size = New System.Drawing.Size(505, 22)
        Me.txt_local_backup.TabIndex = 112
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.Controls.Add(Me.txt_porta_gaveta)
        Me.GroupBox6.Controls.Add(Me.cmb_modelo_gaveta)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox6.Location = New System.Drawing.Point(231, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(572, 78)
        Me.GroupBox6.TabIndex = 108
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Gaveta"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(33, 32)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(137, 15)
        Me.Label71.TabIndex = 69
        Me.Label71.Text = "Modelo/Porta da Gaveta"
        '
        'txt_porta_gaveta
        '
        Me.txt_porta_gaveta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_porta_gaveta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_porta_gaveta.Location = New System.Drawing.Point(338, 29)
        Me.txt_porta_gaveta.MaxLength = 5
        Me.txt_porta_gaveta.Name = "txt_porta_gaveta"
        Me.txt_porta_gaveta.Size = New System.Drawing.Size(199, 21)
        Me.txt_porta_gaveta.TabIndex = 110
        '
        'cmb_modelo_gaveta
        '
        Me.cmb_modelo_gaveta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_modelo_gaveta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_modelo_gaveta.FormattingEnabled = True
        Me.cmb_modelo_gaveta.Items.AddRange(New Object() {"Bematech", "Epson", "Sweda", "Daruma"})
        Me.cmb_modelo_gaveta.Location = New System.Drawing.Point(173, 28)
        Me.cmb_modelo_gaveta.Name = "cmb_modelo_gaveta"
        Me.cmb_modelo_gaveta.Size = New System.Drawing.Size(159, 23)
        Me.cmb_modelo_gaveta.TabIndex = 109
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb_tp_imp_caixa)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Controls.Add(Me.cmb_marca_impressora)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox4.Location = New System.Drawing.Point(19, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(206, 149)
        Me.GroupBox4.TabIndex = 105
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Impressora"
        '
        'cmb_tp_imp_caixa
        '
        Me.cmb_tp_imp_caixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tp_imp_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tp_imp_caixa.FormattingEnabled = True
        Me.cmb_tp_imp_caixa.Items.AddRange(New Object() {"MATRICIAL", "TERMICA"})
        Me.cmb_tp_imp_caixa.Location = New System.Drawing.Point(51, 81)
        Me.cmb_tp_imp_caixa.Name = "cmb_tp_imp_caixa"
        Me.cmb_tp_imp_caixa.Size = New System.Drawing.Size(145, 23)
        Me.cmb_tp_imp_caixa.TabIndex = 107
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(10, 84)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(38, 15)
        Me.Label136.TabIndex = 77
        Me.Label136.Text = "Caixa"
        '
        'cmb_marca_impressora
        '
        Me.cmb_marca_impressora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_marca_impressora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_marca_impressora.FormattingEnabled = True
        Me.cmb_marca_impressora.Items.AddRange(New Object() {"MATRICIAL", "TERMICA"})
        Me.cmb_marca_impressora.Location = New System.Drawing.Point(52, 49)
        Me.cmb_marca_impressora.Name = "cmb_marca_impressora"
        Me.cmb_marca_impressora.Size = New System.Drawing.Size(145, 23)
        Me.cmb_marca_impressora.TabIndex = 106
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(12, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 15)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Geral"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label132)
        Me.TabPage5.Controls.Add(Me.txt_chave_pix)
        Me.TabPage5.Controls.Add(Me.Label131)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.cmb_separar_cartao)
        Me.TabPage5.Controls.Add(Me.lbl_separar_cartao)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(819, 578)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Configuração de Cartão"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label132.Location = New System.Drawing.Point(761, 472)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(38, 15)
        Me.Label132.TabIndex = 21
        Me.Label132.Text = "Ajuda"
        '
        'txt_chave_pix
        '
        Me.txt_chave_pix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_pix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave_pix.Location = New System.Drawing.Point(101, 468)
        Me.txt_chave_pix.Name = "txt_chave_pix"
        Me.txt_chave_pix.Size = New System.Drawing.Size(655, 21)
        Me.txt_chave_pix.TabIndex = 143
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(34, 471)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(63, 15)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "Chave PIX"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label86)
        Me.GroupBox9.Controls.Add(Me.txt_taxa_credito_outros)
        Me.GroupBox9.Controls.Add(Me.Label87)
        Me.GroupBox9.Controls.Add(Me.Label89)
        Me.GroupBox9.Controls.Add(Me.txt_prazo_credito_outros)
        Me.GroupBox9.Controls.Add(Me.Label88)
        Me.GroupBox9.Controls.Add(Me.txt_taxa_debito_outros)
        Me.GroupBox9.Controls.Add(Me.txt_prazo_debito_outros)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(425, 253)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(378, 201)
        Me.GroupBox9.TabIndex = 138
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Outros"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(242, 52)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(42, 16)
        Me.Label86.TabIndex = 31
        Me.Label86.Text = "Prazo"
        '
        'txt_taxa_credito_outros
        '
        Me.txt_taxa_credito_outros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_credito_outros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_credito_outros.Location = New System.Drawing.Point(97, 107)
        Me.txt_taxa_credito_outros.Name = "txt_taxa_credito_outros"
        Me.txt_taxa_credito_outros.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_credito_outros.TabIndex = 141
        Me.txt_taxa_credito_outros.Text = "0,00"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(130, 52)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(35, 16)
        Me.Label87.TabIndex = 30
        Me.Label87.Text = "Taxa"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(49, 75)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(45, 16)
        Me.Label89.TabIndex = 24
        Me.Label89.Text = "Débito"
        '
        'txt_prazo_credito_outros
        '
        Me.txt_prazo_credito_outros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_credito_outros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_credito_outros.Location = New System.Drawing.Point(214, 107)
        Me.txt_prazo_credito_outros.Name = "txt_prazo_credito_outros"
        Me.txt_prazo_credito_outros.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_credito_outros.TabIndex = 142
        Me.txt_prazo_credito_outros.Text = "0"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(45, 110)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 16)
        Me.Label88.TabIndex = 25
        Me.Label88.Text = "Crédito"
        '
        'txt_taxa_debito_outros
        '
        Me.txt_taxa_debito_outros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_debito_outros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_debito_outros.Location = New System.Drawing.Point(97, 72)
        Me.txt_taxa_debito_outros.Name = "txt_taxa_debito_outros"
        Me.txt_taxa_debito_outros.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_debito_outros.TabIndex = 139
        Me.txt_taxa_debito_outros.Text = "0,00"
        '
        'txt_prazo_debito_outros
        '
        Me.txt_prazo_debito_outros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_debito_outros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_debito_outros.Location = New System.Drawing.Point(214, 72)
        Me.txt_prazo_debito_outros.Name = "txt_prazo_debito_outros"
        Me.txt_prazo_debito_outros.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_debito_outros.TabIndex = 140
        Me.txt_prazo_debito_outros.Text = "0"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.txt_taxa_credito_elo)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.txt_prazo_credito_elo)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.txt_taxa_debito_elo)
        Me.GroupBox10.Controls.Add(Me.txt_prazo_debito_elo)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(26, 253)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(378, 201)
        Me.GroupBox10.TabIndex = 133
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Elo"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(233, 56)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(42, 16)
        Me.Label82.TabIndex = 23
        Me.Label82.Text = "Prazo"
        '
        'txt_taxa_credito_elo
        '
        Me.txt_taxa_credito_elo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_credito_elo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_credito_elo.Location = New System.Drawing.Point(88, 111)
        Me.txt_taxa_credito_elo.Name = "txt_taxa_credito_elo"
        Me.txt_taxa_credito_elo.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_credito_elo.TabIndex = 136
        Me.txt_taxa_credito_elo.Text = "0,00"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(121, 56)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(35, 16)
        Me.Label83.TabIndex = 22
        Me.Label83.Text = "Taxa"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(40, 79)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 16)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "Débito"
        '
        'txt_prazo_credito_elo
        '
        Me.txt_prazo_credito_elo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_credito_elo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_credito_elo.Location = New System.Drawing.Point(205, 111)
        Me.txt_prazo_credito_elo.Name = "txt_prazo_credito_elo"
        Me.txt_prazo_credito_elo.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_credito_elo.TabIndex = 137
        Me.txt_prazo_credito_elo.Text = "0"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(36, 114)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(49, 16)
        Me.Label84.TabIndex = 17
        Me.Label84.Text = "Crédito"
        '
        'txt_taxa_debito_elo
        '
        Me.txt_taxa_debito_elo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_debito_elo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_debito_elo.Location = New System.Drawing.Point(88, 76)
        Me.txt_taxa_debito_elo.Name = "txt_taxa_debito_elo"
        Me.txt_taxa_debito_elo.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_debito_elo.TabIndex = 134
        Me.txt_taxa_debito_elo.Text = "0,00"
        '
        'txt_prazo_debito_elo
        '
        Me.txt_prazo_debito_elo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_debito_elo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_debito_elo.Location = New System.Drawing.Point(205, 76)
        Me.txt_prazo_debito_elo.Name = "txt_prazo_debito_elo"
        Me.txt_prazo_debito_elo.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_debito_elo.TabIndex = 135
        Me.txt_prazo_debito_elo.Text = "0"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label78)
        Me.GroupBox8.Controls.Add(Me.txt_taxa_credito_visa)
        Me.GroupBox8.Controls.Add(Me.Label79)
        Me.GroupBox8.Controls.Add(Me.Label81)
        Me.GroupBox8.Controls.Add(Me.txt_prazo_credito_visa)
        Me.GroupBox8.Controls.Add(Me.Label80)
        Me.GroupBox8.Controls.Add(Me.txt_taxa_debito_visa)
        Me.GroupBox8.Controls.Add(Me.txt_prazo_debito_visa)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(425, 46)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(378, 201)
        Me.GroupBox8.TabIndex = 128
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Visa"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(242, 50)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(42, 16)
        Me.Label78.TabIndex = 15
        Me.Label78.Text = "Prazo"
        '
        'txt_taxa_credito_visa
        '
        Me.txt_taxa_credito_visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_credito_visa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_credito_visa.Location = New System.Drawing.Point(97, 104)
        Me.txt_taxa_credito_visa.Name = "txt_taxa_credito_visa"
        Me.txt_taxa_credito_visa.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_credito_visa.TabIndex = 131
        Me.txt_taxa_credito_visa.Text = "0,00"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(130, 50)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(35, 16)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = "Taxa"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(49, 73)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(45, 16)
        Me.Label81.TabIndex = 8
        Me.Label81.Text = "Débito"
        '
        'txt_prazo_credito_visa
        '
        Me.txt_prazo_credito_visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_credito_visa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_credito_visa.Location = New System.Drawing.Point(214, 104)
        Me.txt_prazo_credito_visa.Name = "txt_prazo_credito_visa"
        Me.txt_prazo_credito_visa.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_credito_visa.TabIndex = 132
        Me.txt_prazo_credito_visa.Text = "0"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(45, 107)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(49, 16)
        Me.Label80.TabIndex = 9
        Me.Label80.Text = "Crédito"
        '
        'txt_taxa_debito_visa
        '
        Me.txt_taxa_debito_visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_debito_visa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_debito_visa.Location = New System.Drawing.Point(97, 70)
        Me.txt_taxa_debito_visa.Name = "txt_taxa_debito_visa"
        Me.txt_taxa_debito_visa.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_debito_visa.TabIndex = 129
        Me.txt_taxa_debito_visa.Text = "0,00"
        '
        'txt_prazo_debito_visa
        '
        Me.txt_prazo_debito_visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_debito_visa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_debito_visa.Location = New System.Drawing.Point(214, 70)
        Me.txt_prazo_debito_visa.Name = "txt_prazo_debito_visa"
        Me.txt_prazo_debito_visa.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_debito_visa.TabIndex = 130
        Me.txt_prazo_debito_visa.Text = "0"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label77)
        Me.GroupBox7.Controls.Add(Me.Label76)
        Me.GroupBox7.Controls.Add(Me.txt_prazo_credito_martercard)
        Me.GroupBox7.Controls.Add(Me.txt_taxa_credito_mastercard)
        Me.GroupBox7.Controls.Add(Me.txt_prazo_debito_mastercard)
        Me.GroupBox7.Controls.Add(Me.txt_taxa_debito_mastercard)
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(26, 46)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(378, 201)
        Me.GroupBox7.TabIndex = 123
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Mastercard"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(233, 54)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(42, 16)
        Me.Label77.TabIndex = 7
        Me.Label77.Text = "Prazo"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(121, 54)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(35, 16)
        Me.Label76.TabIndex = 6
        Me.Label76.Text = "Taxa"
        '
        'txt_prazo_credito_martercard
        '
        Me.txt_prazo_credito_martercard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_credito_martercard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_credito_martercard.Location = New System.Drawing.Point(205, 109)
        Me.txt_prazo_credito_martercard.Name = "txt_prazo_credito_martercard"
        Me.txt_prazo_credito_martercard.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_credito_martercard.TabIndex = 127
        Me.txt_prazo_credito_martercard.Text = "0"
        '
        'txt_taxa_credito_mastercard
        '
        Me.txt_taxa_credito_mastercard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_credito_mastercard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_credito_mastercard.Location = New System.Drawing.Point(88, 109)
        Me.txt_taxa_credito_mastercard.Name = "txt_taxa_credito_mastercard"
        Me.txt_taxa_credito_mastercard.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_credito_mastercard.TabIndex = 126
        Me.txt_taxa_credito_mastercard.Text = "0,00"
        '
        'txt_prazo_debito_mastercard
        '
        Me.txt_prazo_debito_mastercard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_debito_mastercard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_debito_mastercard.Location = New System.Drawing.Point(205, 74)
        Me.txt_prazo_debito_mastercard.Name = "txt_prazo_debito_mastercard"
        Me.txt_prazo_debito_mastercard.Size = New System.Drawing.Size(100, 22)
        Me.txt_prazo_debito_mastercard.TabIndex = 125
        Me.txt_prazo_debito_mastercard.Text = "0"
        '
        'txt_taxa_debito_mastercard
        '
        Me.txt_taxa_debito_mastercard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_debito_mastercard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_debito_mastercard.Location = New System.Drawing.Point(88, 74)
        Me.txt_taxa_debito_mastercard.Name = "txt_taxa_debito_mastercard"
        Me.txt_taxa_debito_mastercard.Size = New System.Drawing.Size(100, 22)
        Me.txt_taxa_debito_mastercard.TabIndex = 124
        Me.txt_taxa_debito_mastercard.Text = "0,00"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(36, 112)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(49, 16)
        Me.Label75.TabIndex = 1
        Me.Label75.Text = "Crédito"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(40, 77)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(45, 16)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Débito"
        '
        'cmb_separar_cartao
        '
        Me.cmb_separar_cartao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_separar_cartao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_separar_cartao.FormattingEnabled = True
        Me.cmb_separar_cartao.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_separar_cartao.Location = New System.Drawing.Point(125, 14)
        Me.cmb_separar_cartao.Name = "cmb_separar_cartao"
        Me.cmb_separar_cartao.Size = New System.Drawing.Size(121, 23)
        Me.cmb_separar_cartao.TabIndex = 122
        '
        'lbl_separar_cartao
        '
        Me.lbl_separar_cartao.AutoSize = True
        Me.lbl_separar_cartao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_separar_cartao.Location = New System.Drawing.Point(23, 17)
        Me.lbl_separar_cartao.Name = "lbl_separar_cartao"
        Me.lbl_separar_cartao.Size = New System.Drawing.Size(98, 15)
        Me.lbl_separar_cartao.TabIndex = 0
        Me.lbl_separar_cartao.Text = "Separar Cartão?"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(819, 578)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Impressoras da Cozinha"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.cmb_imprimir_resumo_delivery)
        Me.GroupBox13.Controls.Add(Me.Label106)
        Me.GroupBox13.Controls.Add(Me.cmb_imprimir_comanda_direto)
        Me.GroupBox13.Controls.Add(Me.Label19)
        Me.GroupBox13.Controls.Add(Me.cmb_imprimir_controle_cozinheiro)
        Me.GroupBox13.Controls.Add(Me.Label152)
        Me.GroupBox13.Controls.Add(Me.cmb_espaco_itens_coz)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.Label101)
        Me.GroupBox13.Controls.Add(Me.Button5)
        Me.GroupBox13.Controls.Add(Me.cmb_juntar_itens)
        Me.GroupBox13.Controls.Add(Me.Label38)
        Me.GroupBox13.Controls.Add(Me.dbg_impressora)
        Me.GroupBox13.Controls.Add(Me.Label102)
        Me.GroupBox13.Location = New System.Drawing.Point(19, 15)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(795, 482)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        '
        'cmb_imprimir_resumo_delivery
        '
        Me.cmb_imprimir_resumo_delivery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imprimir_resumo_delivery.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_resumo_delivery.FormattingEnabled = True
        Me.cmb_imprimir_resumo_delivery.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imprimir_resumo_delivery.Location = New System.Drawing.Point(254, 399)
        Me.cmb_imprimir_resumo_delivery.Name = "cmb_imprimir_resumo_delivery"
        Me.cmb_imprimir_resumo_delivery.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imprimir_resumo_delivery.TabIndex = 127
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(6, 403)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(245, 15)
        Me.Label106.TabIndex = 128
        Me.Label106.Text = "Imprimir comandas do delivery na cozinha?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmb_imprimir_comanda_direto
        '
        Me.cmb_imprimir_comanda_direto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imprimir_comanda_direto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_comanda_direto.FormattingEnabled = True
        Me.cmb_imprimir_comanda_direto.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_comanda_direto.Location = New System.Drawing.Point(254, 366)
        Me.cmb_imprimir_comanda_direto.Name = "cmb_imprimir_comanda_direto"
        Me.cmb_imprimir_comanda_direto.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imprimir_comanda_direto.TabIndex = 125
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(52, 370)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(198, 15)
        Me.Label19.TabIndex = 126
        Me.Label19.Text = "Imprimir Comanda Direto do PDV?"
        '
        'cmb_imprimir_controle_cozinheiro
        '
        Me.cmb_imprimir_controle_cozinheiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imprimir_controle_cozinheiro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_controle_cozinheiro.FormattingEnabled = True
        Me.cmb_imprimir_controle_cozinheiro.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_controle_cozinheiro.Location = New System.Drawing.Point(254, 334)
        Me.cmb_imprimir_controle_cozinheiro.Name = "cmb_imprimir_controle_cozinheiro"
        Me.cmb_imprimir_controle_cozinheiro.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imprimir_controle_cozinheiro.TabIndex = 123
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label152.Location = New System.Drawing.Point(68, 338)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(183, 15)
        Me.Label152.TabIndex = 124
        Me.Label152.Text = "Imprimir controle do cozinheiro?"
        '
        'cmb_espaco_itens_coz
        '
        Me.cmb_espaco_itens_coz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_espaco_itens_coz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_espaco_itens_coz.FormattingEnabled = True
        Me.cmb_espaco_itens_coz.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_espaco_itens_coz.Location = New System.Drawing.Point(254, 303)
        Me.cmb_espaco_itens_coz.Name = "cmb_espaco_itens_coz"
        Me.cmb_espaco_itens_coz.Size = New System.Drawing.Size(77, 23)
        Me.cmb_espaco_itens_coz.TabIndex = 121
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(77, 307)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(172, 15)
        Me.Label46.TabIndex = 122
        Me.Label46.Text = "Espaço entre itens na cozinha"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label101.Location = New System.Drawing.Point(334, 271)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(306, 30)
        Me.Label101.TabIndex = 55
        Me.Label101.Text = "0 - Unificar tudo separando apenas por impressoras " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 - Separar por Familia"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(750, 237)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 23)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'cmb_juntar_itens
        '
        Me.cmb_juntar_itens.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_juntar_itens.FormattingEnabled = True
        Me.cmb_juntar_itens.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cmb_juntar_itens.Location = New System.Drawing.Point(254, 273)
        Me.cmb_juntar_itens.Name = "cmb_juntar_itens"
        Me.cmb_juntar_itens.Size = New System.Drawing.Size(77, 23)
        Me.cmb_juntar_itens.TabIndex = 53
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(75, 277)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(173, 15)
        Me.Label38.TabIndex = 54
        Me.Label38.Text = "Tipo de impressão na cozinha"
        '
        'dbg_impressora
        '
        Me.dbg_impressora.BackgroundColor = System.Drawing.Color.White
        Me.dbg_impressora.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_impressora.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Porta, Me.Impressora})
        Me.dbg_impressora.Location = New System.Drawing.Point(14, 34)
        Me.dbg_impressora.Name = "dbg_impressora"
        Me.dbg_impressora.RowHeadersVisible = False
        Me.dbg_impressora.Size = New System.Drawing.Size(769, 229)
        Me.dbg_impressora.TabIndex = 16
        '
        'Porta
        '
        Me.Porta.HeaderText = "Porta"
        Me.Porta.Name = "Porta"
        Me.Porta.Width = 85
        '
        'Impressora
        '
        Me.Impressora.HeaderText = "Impressora (\\nome_computador\nome_impressora caso seja matricial ou LPT1 para impr" &
    "essoras térmicas com definição gráfica)"
        Me.Impressora.Name = "Impressora"
        Me.Impressora.Width = 680
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label102.Location = New System.Drawing.Point(18, 14)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(78, 15)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "Impressoras"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label140)
        Me.TabPage7.Controls.Add(Me.cmb_regime_tributario)
        Me.TabPage7.Controls.Add(Me.Label110)
        Me.TabPage7.Controls.Add(Me.cmb_status_NFCe)
        Me.TabPage7.Controls.Add(Me.GroupBox14)
        Me.TabPage7.Controls.Add(Me.GroupBox12)
        Me.TabPage7.Controls.Add(Me.cmb_imp_cupom_aut)
        Me.TabPage7.Controls.Add(Me.Label104)
        Me.TabPage7.Controls.Add(Me.cmb_impressora_sat)
        Me.TabPage7.Controls.Add(Me.txt_codigo_ativacao)
        Me.TabPage7.Controls.Add(Me.Label61)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.txt_id_produto_fiscal)
        Me.TabPage7.Controls.Add(Me.cmb_descricao_produto_fiscal)
        Me.TabPage7.Controls.Add(Me.cmb_tipo_cupom_fiscal)
        Me.TabPage7.Controls.Add(Me.Label95)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(819, 578)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Fiscal"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(185, 15)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(106, 15)
        Me.Label140.TabIndex = 110
        Me.Label140.Text = "Regime Tributário"
        '
        'cmb_regime_tributario
        '
        Me.cmb_regime_tributario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_regime_tributario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_regime_tributario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_regime_tributario.FormattingEnabled = True
        Me.cmb_regime_tributario.Items.AddRange(New Object() {"Simples Nacional", "Simples Nacional - RB", "Regime Normal"})
        Me.cmb_regime_tributario.Location = New System.Drawing.Point(294, 12)
        Me.cmb_regime_tributario.Name = "cmb_regime_tributario"
        Me.cmb_regime_tributario.Size = New System.Drawing.Size(145, 23)
        Me.cmb_regime_tributario.TabIndex = 144
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(388, 48)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(81, 15)
        Me.Label110.TabIndex = 108
        Me.Label110.Text = "Status NFC-e"
        '
        'cmb_status_NFCe
        '
        Me.cmb_status_NFCe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_status_NFCe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status_NFCe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_status_NFCe.FormattingEnabled = True
        Me.cmb_status_NFCe.Items.AddRange(New Object() {"Homologação", "Produção"})
        Me.cmb_status_NFCe.Location = New System.Drawing.Point(473, 44)
        Me.cmb_status_NFCe.Name = "cmb_status_NFCe"
        Me.cmb_status_NFCe.Size = New System.Drawing.Size(145, 23)
        Me.cmb_status_NFCe.TabIndex = 146
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt_serie_nfe)
        Me.GroupBox14.Controls.Add(Me.Label58)
        Me.GroupBox14.Controls.Add(Me.txt_modelo_nfe)
        Me.GroupBox14.Controls.Add(Me.txt_prox_nfe)
        Me.GroupBox14.Controls.Add(Me.Label56)
        Me.GroupBox14.Controls.Add(Me.Label57)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox14.Location = New System.Drawing.Point(30, 270)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(766, 65)
        Me.GroupBox14.TabIndex = 155
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "NFe"
        '
        'txt_serie_nfe
        '
        Me.txt_serie_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serie_nfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serie_nfe.Location = New System.Drawing.Point(147, 24)
        Me.txt_serie_nfe.Name = "txt_serie_nfe"
        Me.txt_serie_nfe.Size = New System.Drawing.Size(82, 22)
        Me.txt_serie_nfe.TabIndex = 156
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(392, 28)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(157, 16)
        Me.Label58.TabIndex = 63
        Me.Label58.Text = "Próx. N. Fiscal Eletrônica"
        '
        'txt_modelo_nfe
        '
        Me.txt_modelo_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_modelo_nfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_modelo_nfe.Location = New System.Drawing.Point(318, 25)
        Me.txt_modelo_nfe.Name = "txt_modelo_nfe"
        Me.txt_modelo_nfe.Size = New System.Drawing.Size(68, 22)
        Me.txt_modelo_nfe.TabIndex = 157
        '
        'txt_prox_nfe
        '
        Me.txt_prox_nfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_nfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_nfe.Location = New System.Drawing.Point(554, 26)
        Me.txt_prox_nfe.Name = "txt_prox_nfe"
        Me.txt_prox_nfe.Size = New System.Drawing.Size(122, 22)
        Me.txt_prox_nfe.TabIndex = 158
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(79, 27)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(66, 16)
        Me.Label56.TabIndex = 59
        Me.Label56.Text = "Série NFe"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(237, 28)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(78, 16)
        Me.Label57.TabIndex = 61
        Me.Label57.Text = "Modelo NFe"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txt_assinatura_digital)
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.GroupBox12.Controls.Add(Me.txt_serie_nf)
        Me.GroupBox12.Controls.Add(Me.txt_itoken)
        Me.GroupBox12.Controls.Add(Me.Label48)
        Me.GroupBox12.Controls.Add(Me.Button2)
        Me.GroupBox12.Controls.Add(Me.Label66)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox12.Location = New System.Drawing.Point(30, 169)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(766, 94)
        Me.GroupBox12.TabIndex = 150
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "NFC-e"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(55, 53)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 15)
        Me.Label49.TabIndex = 51
        Me.Label49.Text = "Série NFCe"
        '
        'txt_itoken
        '
        Me.txt_itoken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_itoken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_itoken.Location = New System.Drawing.Point(587, 50)
        Me.txt_itoken.MaxLength = 6
        Me.txt_itoken.Name = "txt_itoken"
        Me.txt_itoken.Size = New System.Drawing.Size(82, 21)
        Me.txt_itoken.TabIndex = 154
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(22, 23)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 15)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "Assinatura Digital"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(671, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 25)
        Me.Button2.TabIndex = 152
        Me.Button2.Text = "Salvar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(541, 53)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(43, 15)
        Me.Label66.TabIndex = 67
        Me.Label66.Text = "iToken"
        '
        'cmb_imp_cupom_aut
        '
        Me.cmb_imp_cupom_aut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_cupom_aut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_imp_cupom_aut.FormattingEnabled = True
        Me.cmb_imp_cupom_aut.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imp_cupom_aut.Location = New System.Drawing.Point(295, 107)
        Me.cmb_imp_cupom_aut.Name = "cmb_imp_cupom_aut"
        Me.cmb_imp_cupom_aut.Size = New System.Drawing.Size(68, 23)
        Me.cmb_imp_cupom_aut.TabIndex = 148
        Me.cmb_imp_cupom_aut.Text = "Sim"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(89, 110)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(202, 15)
        Me.Label104.TabIndex = 104
        Me.Label104.Text = "Imprimir Cupom Automaticamente?"
        '
        'cmb_impressora_sat
        '
        Me.cmb_impressora_sat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_impressora_sat.FormattingEnabled = True
        Me.cmb_impressora_sat.Location = New System.Drawing.Point(294, 76)
        Me.cmb_impressora_sat.Name = "cmb_impressora_sat"
        Me.cmb_impressora_sat.Size = New System.Drawing.Size(195, 23)
        Me.cmb_impressora_sat.TabIndex = 147
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(31, 79)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(260, 15)
        Me.Label61.TabIndex = 65
        Me.Label61.Text = "Nome Impressora  para impressão do cupom"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(154, 142)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 15)
        Me.Label51.TabIndex = 57
        Me.Label51.Text = "Código de ativação SAT"
        Me.Label51.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(170, 47)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(121, 15)
        Me.Label50.TabIndex = 55
        Me.Label50.Text = "Tipo de cupom fiscal"
        '
        'txt_id_produto_fiscal
        '
        Me.txt_id_produto_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto_fiscal.Enabled = False
        Me.txt_id_produto_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto_fiscal.Location = New System.Drawing.Point(177, 344)
        Me.txt_id_produto_fiscal.Name = "txt_id_produto_fiscal"
        Me.txt_id_produto_fiscal.Size = New System.Drawing.Size(82, 21)
        Me.txt_id_produto_fiscal.TabIndex = 159
        '
        'cmb_descricao_produto_fiscal
        '
        Me.cmb_descricao_produto_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_descricao_produto_fiscal.FormattingEnabled = True
        Me.cmb_descricao_produto_fiscal.Location = New System.Drawing.Point(266, 344)
        Me.cmb_descricao_produto_fiscal.Name = "cmb_descricao_produto_fiscal"
        Me.cmb_descricao_produto_fiscal.Size = New System.Drawing.Size(530, 23)
        Me.cmb_descricao_produto_fiscal.TabIndex = 160
        '
        'cmb_tipo_cupom_fiscal
        '
        Me.cmb_tipo_cupom_fiscal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipo_cupom_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_cupom_fiscal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_tipo_cupom_fiscal.FormattingEnabled = True
        Me.cmb_tipo_cupom_fiscal.Items.AddRange(New Object() {"SAT", "CF"})
        Me.cmb_tipo_cupom_fiscal.Location = New System.Drawing.Point(294, 44)
        Me.cmb_tipo_cupom_fiscal.Name = "cmb_tipo_cupom_fiscal"
        Me.cmb_tipo_cupom_fiscal.Size = New System.Drawing.Size(68, 23)
        Me.cmb_tipo_cupom_fiscal.TabIndex = 145
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(45, 347)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(129, 15)
        Me.Label95.TabIndex = 95
        Me.Label95.Text = "Produto Fiscal Padrão"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox18)
        Me.TabPage8.Controls.Add(Me.GroupBox17)
        Me.TabPage8.Controls.Add(Me.GroupBox16)
        Me.TabPage8.Controls.Add(Me.GroupBox15)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
    End Sub

End Class
