Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.TabPage8.Size = New System.Drawing.Size(819, 578)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Internet"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.cmb_email_baixa_manual_estoque)
        Me.GroupBox18.Controls.Add(Me.Label161)
        Me.GroupBox18.Controls.Add(Me.cmb_email_cancelamento_produto)
        Me.GroupBox18.Controls.Add(Me.Label151)
        Me.GroupBox18.Controls.Add(Me.cmb_email_fechamento_de_caixa)
        Me.GroupBox18.Controls.Add(Me.Label150)
        Me.GroupBox18.Controls.Add(Me.Label121)
        Me.GroupBox18.Controls.Add(Me.TextBox3)
        Me.GroupBox18.Controls.Add(Me.txt_email_proprietario)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(6, 71)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(797, 202)
        Me.GroupBox18.TabIndex = 167
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Email do Proprietário"
        '
        'cmb_email_baixa_manual_estoque
        '
        Me.cmb_email_baixa_manual_estoque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_email_baixa_manual_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_email_baixa_manual_estoque.FormattingEnabled = True
        Me.cmb_email_baixa_manual_estoque.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_email_baixa_manual_estoque.Location = New System.Drawing.Point(259, 117)
        Me.cmb_email_baixa_manual_estoque.Name = "cmb_email_baixa_manual_estoque"
        Me.cmb_email_baixa_manual_estoque.Size = New System.Drawing.Size(77, 23)
        Me.cmb_email_baixa_manual_estoque.TabIndex = 173
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(65, 121)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(190, 15)
        Me.Label161.TabIndex = 174
        Me.Label161.Text = "Enviar baixa manual de estoque?"
        '
        'cmb_email_cancelamento_produto
        '
        Me.cmb_email_cancelamento_produto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_email_cancelamento_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_email_cancelamento_produto.FormattingEnabled = True
        Me.cmb_email_cancelamento_produto.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_email_cancelamento_produto.Location = New System.Drawing.Point(259, 88)
        Me.cmb_email_cancelamento_produto.Name = "cmb_email_cancelamento_produto"
        Me.cmb_email_cancelamento_produto.Size = New System.Drawing.Size(77, 23)
        Me.cmb_email_cancelamento_produto.TabIndex = 171
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label151.Location = New System.Drawing.Point(13, 91)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(240, 15)
        Me.Label151.TabIndex = 172
        Me.Label151.Text = "Enviar cancelamentos de produtos/mesa?"
        '
        'cmb_email_fechamento_de_caixa
        '
        Me.cmb_email_fechamento_de_caixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_email_fechamento_de_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_email_fechamento_de_caixa.FormattingEnabled = True
        Me.cmb_email_fechamento_de_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_email_fechamento_de_caixa.Location = New System.Drawing.Point(259, 59)
        Me.cmb_email_fechamento_de_caixa.Name = "cmb_email_fechamento_de_caixa"
        Me.cmb_email_fechamento_de_caixa.Size = New System.Drawing.Size(77, 23)
        Me.cmb_email_fechamento_de_caixa.TabIndex = 169
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label150.Location = New System.Drawing.Point(93, 62)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(164, 15)
        Me.Label150.TabIndex = 170
        Me.Label150.Text = "Enviar fechamento do caixa?"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(49, 206)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(44, 16)
        Me.Label121.TabIndex = 66
        Me.Label121.Text = "SMTP"
        Me.Label121.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label126)
        Me.GroupBox17.Controls.Add(Me.TextBox1)
        Me.GroupBox17.Controls.Add(Me.Label127)
        Me.GroupBox17.Controls.Add(Me.TextBox2)
        Me.GroupBox17.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(8, 279)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(797, 83)
        Me.GroupBox17.TabIndex = 169
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Ifood"
        Me.GroupBox17.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(91, 51)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(39, 15)
        Me.Label126.TabIndex = 66
        Me.Label126.Text = "SMTP"
        Me.Label126.Visible = False
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(24, 19)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(107, 15)
        Me.Label127.TabIndex = 64
        Me.Label127.Text = "Email do contador"
        Me.Label127.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label123)
        Me.GroupBox16.Controls.Add(Me.txt_SMTP_Email)
        Me.GroupBox16.Controls.Add(Me.txt_email_contador)
        Me.GroupBox16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(8, 369)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(797, 66)
        Me.GroupBox16.TabIndex = 165
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Email do Contador"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(73, 65)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(44, 16)
        Me.Label123.TabIndex = 66
        Me.Label123.Text = "SMTP"
        Me.Label123.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label115)
        Me.GroupBox15.Controls.Add(Me.Button7)
        Me.GroupBox15.Controls.Add(Me.txt_codigo_cliente)
        Me.GroupBox15.Controls.Add(Me.Button8)
        Me.GroupBox15.Controls.Add(Me.Label114)
        Me.GroupBox15.Controls.Add(Me.txt_senha_acesso)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(798, 59)
        Me.GroupBox15.TabIndex = 160
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Connect"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(13, 26)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(106, 15)
        Me.Label115.TabIndex = 62
        Me.Label115.Text = "Código do Cliente"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(637, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(155, 25)
        Me.Button7.TabIndex = 164
        Me.Button7.Text = "Subir Faturamento"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(553, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 25)
        Me.Button8.TabIndex = 163
        Me.Button8.Text = "Salvar"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(261, 25)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(104, 15)
        Me.Label114.TabIndex = 59
        Me.Label114.Text = "Senha de acesso"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.txt_bilhete)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(819, 578)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Bilhete"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'txt_bilhete
        '
        Me.txt_bilhete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bilhete.Location = New System.Drawing.Point(13, 13)
        Me.txt_bilhete.Name = "txt_bilhete"
        Me.txt_bilhete.Size = New System.Drawing.Size(261, 486)
        Me.txt_bilhete.TabIndex = 172
        Me.txt_bilhete.Text = ""
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label138)
        Me.TabPage10.Controls.Add(Me.Cmb_Imp_Duas_Linhas_Produto)
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(819, 578)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Relatórios"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(23, 23)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(180, 15)
        Me.Label138.TabIndex = 45
        Me.Label138.Text = "Imprimir Duas Linhas Produtos"
        '
        'Cmb_Imp_Duas_Linhas_Produto
        '
        Me.Cmb_Imp_Duas_Linhas_Produto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Imp_Duas_Linhas_Produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Imp_Duas_Linhas_Produto.FormattingEnabled = True
        Me.Cmb_Imp_Duas_Linhas_Produto.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.Cmb_Imp_Duas_Linhas_Produto.Location = New System.Drawing.Point(206, 20)
        Me.Cmb_Imp_Duas_Linhas_Produto.Name = "Cmb_Imp_Duas_Linhas_Produto"
        Me.Cmb_Imp_Duas_Linhas_Produto.Size = New System.Drawing.Size(77, 23)
        Me.Cmb_Imp_Duas_Linhas_Produto.TabIndex = 173
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label158)
        Me.TabPage11.Controls.Add(Me.txt_hora_inicial_couvert)
        Me.TabPage11.Controls.Add(Me.lbl_descricao_produto_couvert)
        Me.TabPage11.Controls.Add(Me.cmb_cobrar_couvert)
        Me.TabPage11.Controls.Add(Me.Label155)
        Me.TabPage11.Controls.Add(Me.Label156)
        Me.TabPage11.Controls.Add(Me.txt_id_produto_couvert)
        Me.TabPage11.Controls.Add(Me.Label157)
        Me.TabPage11.Controls.Add(Me.txt_hora_final_couvert)
        Me.TabPage11.Location = New System.Drawing.Point(4, 24)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(819, 578)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Couvert Artístico"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label158.Location = New System.Drawing.Point(12, 60)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(128, 15)
        Me.Label158.TabIndex = 125
        Me.Label158.Text = "Hora inicial do couvert"
        '
        'txt_hora_inicial_couvert
        '
        Me.txt_hora_inicial_couvert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_hora_inicial_couvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_hora_inicial_couvert.Location = New System.Drawing.Point(143, 57)
        Me.txt_hora_inicial_couvert.MaxLength = 5
        Me.txt_hora_inicial_couvert.Name = "txt_hora_inicial_couvert"
        Me.txt_hora_inicial_couvert.Size = New System.Drawing.Size(82, 21)
        Me.txt_hora_inicial_couvert.TabIndex = 126
        Me.txt_hora_inicial_couvert.Text = "visual"
        '
        'lbl_descricao_produto_couvert
        '
        Me.lbl_descricao_produto_couvert.AutoSize = True
        Me.lbl_descricao_produto_couvert.Location = New System.Drawing.Point(232, 121)
        Me.lbl_descricao_produto_couvert.Name = "lbl_descricao_produto_couvert"
        Me.lbl_descricao_produto_couvert.Size = New System.Drawing.Size(145, 15)
        Me.lbl_descricao_produto_couvert.TabIndex = 124
        Me.lbl_descricao_produto_couvert.Text = "Nome do produto couvert"
        '
        'cmb_cobrar_couvert
        '
        Me.cmb_cobrar_couvert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_cobrar_couvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cobrar_couvert.FormattingEnabled = True
        Me.cmb_cobrar_couvert.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_cobrar_couvert.Location = New System.Drawing.Point(143, 25)
        Me.cmb_cobrar_couvert.Name = "cmb_cobrar_couvert"
        Me.cmb_cobrar_couvert.Size = New System.Drawing.Size(82, 23)
        Me.cmb_cobrar_couvert.TabIndex = 121
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label155.Location = New System.Drawing.Point(50, 29)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(90, 15)
        Me.Label155.TabIndex = 118
        Me.Label155.Text = "Cobrar couvert "
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(37, 121)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(104, 15)
        Me.Label156.TabIndex = 120
        Me.Label156.Text = "Id produto couvert"
        '
        'txt_id_produto_couvert
        '
        Me.txt_id_produto_couvert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto_couvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto_couvert.Location = New System.Drawing.Point(143, 118)
        Me.txt_id_produto_couvert.MaxLength = 10
        Me.txt_id_produto_couvert.Name = "txt_id_produto_couvert"
        Me.txt_id_produto_couvert.Size = New System.Drawing.Size(82, 21)
        Me.txt_id_produto_couvert.TabIndex = 123
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(22, 90)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(119, 15)
        Me.Label157.TabIndex = 119
        Me.Label157.Text = "Hora final do couvert"
        '
        'txt_hora_final_couvert
        '
        Me.txt_hora_final_couvert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_hora_final_couvert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_hora_final_couvert.Location = New System.Drawing.Point(143, 87)
        Me.txt_hora_final_couvert.MaxLength = 5
        Me.txt_hora_final_couvert.Name = "txt_hora_final_couvert"
        Me.txt_hora_final_couvert.Size = New System.Drawing.Size(82, 21)
        Me.txt_hora_final_couvert.TabIndex = 122
        Me.txt_hora_final_couvert.Text = "visual"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.bt_salvar)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Location = New System.Drawing.Point(-2, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(155, 640)
        Me.Panel1.TabIndex = 65
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Location = New System.Drawing.Point(160, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(863, 618)
        Me.Panel2.TabIndex = 66
        '
        'frm_cad_empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1032, 638)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_cad_empresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro e manutenção de empresa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.dbg_impressora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
