<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_pesq_apuracao_caixa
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
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_valor_total = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmb_impressora_caixa = New System.Windows.Forms.ComboBox()
        Me.bt_reimprimir_caixa = New System.Windows.Forms.Button()
        Me.CMB_TURNO = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_codigo_usuario_final = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_codigo_usuario_inicial = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_caixa_final = New System.Windows.Forms.TextBox()
        Me.txt_caixa_inicial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_apura_caixa = New System.Windows.Forms.DataGridView()
        Me.IDCAIXA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUSUARIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DATAABERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HORAABERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORABERTURA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORDESCONTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORDINHEIRO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCHEQUE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCARTAODEBITO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCARTAOCREDITO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORTICKET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrAPPD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORSANGRIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORENTRADA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorGarcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORENTREGA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrFiado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORFECHAMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DATAFECHAMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HORAFECHAMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Turno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtdePessoas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_apura_caixa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lbl_valor_total)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.cmb_impressora_caixa)
        Me.Panel1.Controls.Add(Me.bt_reimprimir_caixa)
        Me.Panel1.Controls.Add(Me.CMB_TURNO)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmb_status)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_codigo_usuario_final)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_codigo_usuario_inicial)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_caixa_final)
        Me.Panel1.Controls.Add(Me.txt_caixa_inicial)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1302, 119)
        Me.Panel1.TabIndex = 0
        '
        'lbl_valor_total
        '
        Me.lbl_valor_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_total.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_total.Location = New System.Drawing.Point(532, 43)
        Me.lbl_valor_total.Name = "lbl_valor_total"
        Me.lbl_valor_total.Size = New System.Drawing.Size(223, 43)
        Me.lbl_valor_total.TabIndex = 18
        Me.lbl_valor_total.Text = "0,00"
        Me.lbl_valor_total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(523, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(254, 22)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "VALOR TOTAL RECEBIDO"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = My.Resources.Resources.nbtimpressora
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(954, 61)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 50)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Imprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Apuração"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(954, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 50)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Imprimir Faturamento"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmb_impressora_caixa
        '
        Me.cmb_impressora_caixa.FormattingEnabled = True
        Me.cmb_impressora_caixa.Location = New System.Drawing.Point(585, 99)
        Me.cmb_impressora_caixa.Name = "cmb_impressora_caixa"
        Me.cmb_impressora_caixa.Size = New System.Drawing.Size(121, 21)
        Me.cmb_impressora_caixa.TabIndex = 14
        Me.cmb_impressora_caixa.Visible = False
        '
        'bt_reimprimir_caixa
        '
        Me.bt_reimprimir_caixa.BackColor = System.Drawing.Color.White
        Me.bt_reimprimir_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_reimprimir_caixa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_reimprimir_caixa.Image = My.Resources.Resources.nbtimpressora
        Me.bt_reimprimir_caixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_reimprimir_caixa.Location = New System.Drawing.Point(1100, 10)
        Me.bt_reimprimir_caixa.Name = "bt_reimprimir_caixa"
        Me.bt_reimprimir_caixa.Size = New System.Drawing.Size(145, 50)
        Me.bt_reimprimir_caixa.TabIndex = 13
        Me.bt_reimprimir_caixa.Text = "Reimprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Caixa [F5]"
        Me.bt_reimprimir_caixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_reimprimir_caixa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_reimprimir_caixa.UseVisualStyleBackColor = False
        '
        'CMB_TURNO
        '
        Me.CMB_TURNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_TURNO.FormattingEnabled = True
        Me.CMB_TURNO.Items.AddRange(New Object() {"", "MANHA", "TARDE", "NOITE"})
        Me.CMB_TURNO.Location = New System.Drawing.Point(139, 90)
        Me.CMB_TURNO.Name = "CMB_TURNO"
        Me.CMB_TURNO.Size = New System.Drawing.Size(113, 23)
        Me.CMB_TURNO.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(96, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Turno"
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.bt_procurar
        Me.bt_pesquisar.Location = New System.Drawing.Point(807, 10)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(142, 101)
        Me.bt_pesquisar.TabIndex = 8
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(387, 63)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(113, 21)
        Me.dt_data_final.TabIndex = 5
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1100, 61)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(145, 50)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(139, 61)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(113, 21)
        Me.dt_data_inicial.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(321, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Data Final"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(67, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Data Inicial"
        '
        'cmb_status
        '
        Me.cmb_status.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"", "Aberto", "Fechado"})
        Me.cmb_status.Location = New System.Drawing.Point(387, 90)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(113, 23)
        Me.cmb_status.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(342, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Status"
        '
        'txt_codigo_usuario_final
        '
        Me.txt_codigo_usuario_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_usuario_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_usuario_final.Location = New System.Drawing.Point(388, 36)
        Me.txt_codigo_usuario_final.Name = "txt_codigo_usuario_final"
        Me.txt_codigo_usuario_final.Size = New System.Drawing.Size(112, 21)
        Me.txt_codigo_usuario_final.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(275, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Cód. Usuário Final"
        '
        'txt_codigo_usuario_inicial
        '
        Me.txt_codigo_usuario_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_usuario_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_usuario_inicial.Location = New System.Drawing.Point(139, 35)
        Me.txt_codigo_usuario_inicial.Name = "txt_codigo_usuario_inicial"
        Me.txt_codigo_usuario_inicial.Size = New System.Drawing.Size(113, 21)
        Me.txt_codigo_usuario_inicial.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(24, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cód.Usuário Inicial"
        '
        'txt_caixa_final
        '
        Me.txt_caixa_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_caixa_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caixa_final.Location = New System.Drawing.Point(387, 9)
        Me.txt_caixa_final.Name = "txt_caixa_final"
        Me.txt_caixa_final.Size = New System.Drawing.Size(112, 21)
        Me.txt_caixa_final.TabIndex = 1
        '
        'txt_caixa_inicial
        '
        Me.txt_caixa_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_caixa_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caixa_inicial.Location = New System.Drawing.Point(139, 8)
        Me.txt_caixa_inicial.Name = "txt_caixa_inicial"
        Me.txt_caixa_inicial.Size = New System.Drawing.Size(113, 21)
        Me.txt_caixa_inicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(287, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cód. Caixa Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(31, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cód. Caixa Inicial "
        '
        'dbg_apura_caixa
        '
        Me.dbg_apura_caixa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_apura_caixa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_apura_caixa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_apura_caixa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDCAIXA, Me.IDUSUARIO, Me.DATAABERTURA, Me.HORAABERTURA, Me.VALORABERTURA, Me.VALORTOTAL, Me.VALORDESCONTO, Me.VALORDINHEIRO, Me.VALORCHEQUE, Me.VALORCARTAODEBITO, Me.VALORCARTAOCREDITO, Me.VALORTICKET, Me.VlrAPPD, Me.VALORSANGRIA, Me.VALORENTRADA, Me.ValorGarcom, Me.VALORENTREGA, Me.VlrFiado, Me.VALORFECHAMENTO, Me.STATUS, Me.DATAFECHAMENTO, Me.HORAFECHAMENTO, Me.Turno, Me.QtdePessoas})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_apura_caixa.DefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_apura_caixa.Location = New System.Drawing.Point(6, 4)
        Me.dbg_apura_caixa.Name = "dbg_apura_caixa"
        Me.dbg_apura_caixa.ReadOnly = True
        Me.dbg_apura_caixa.RowHeadersVisible = False
        Me.dbg_apura_caixa.Size = New System.Drawing.Size(1242, 452)
        Me.dbg_apura_caixa.TabIndex = 1
        '
        'IDCAIXA
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.IDCAIXA.DefaultCellStyle = DataGridViewCellStyle2
        Me.IDCAIXA.HeaderText = "Cód.Caixa"
        Me.IDCAIXA.Name = "IDCAIXA"
        Me.IDCAIXA.Width = 63
        '
        'IDUSUARIO
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.IDUSUARIO.DefaultCellStyle = DataGridViewCellStyle3
        Me.IDUSUARIO.HeaderText = "Usuário"
        Me.IDUSUARIO.Name = "IDUSUARIO"
        Me.IDUSUARIO.Width = 48
        '
        'DATAABERTURA
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.DATAABERTURA.DefaultCellStyle = DataGridViewCellStyle4
        Me.DATAABERTURA.HeaderText = "Data Abertura"
        Me.DATAABERTURA.Name = "DATAABERTURA"
        Me.DATAABERTURA.Width = 65
        '
        'HORAABERTURA
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.HORAABERTURA.DefaultCellStyle = DataGridViewCellStyle5
        Me.HORAABERTURA.HeaderText = "Hora Abertura"
        Me.HORAABERTURA.Name = "HORAABERTURA"
        Me.HORAABERTURA.Width = 48
        '
        'VALORABERTURA
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.VALORABERTURA.DefaultCellStyle = DataGridViewCellStyle6
        Me.VALORABERTURA.HeaderText = "Vlr Abertura"
        Me.VALORABERTURA.Name = "VALORABERTURA"
        Me.VALORABERTURA.Width = 65
        '
        'VALORTOTAL
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Green
        Me.VALORTOTAL.DefaultCellStyle = DataGridViewCellStyle7
        Me.VALORTOTAL.HeaderText = "Vlr Total"
        Me.VALORTOTAL.Name = "VALORTOTAL"
        Me.VALORTOTAL.Width = 65
        '
        'VALORDESCONTO
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.VALORDESCONTO.DefaultCellStyle = DataGridViewCellStyle8
        Me.VALORDESCONTO.HeaderText = "Vlr Desconto"
        Me.VALORDESCONTO.Name = "VALORDESCONTO"
        Me.VALORDESCONTO.Width = 65
        '
        'VALORDINHEIRO
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.VALORDINHEIRO.DefaultCellStyle = DataGridViewCellStyle9
        Me.VALORDINHEIRO.HeaderText = "Vlr Dinheiro"
        Me.VALORDINHEIRO.Name = "VALORDINHEIRO"
        Me.VALORDINHEIRO.Width = 65
        '
        'VALORCHEQUE
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.VALORCHEQUE.DefaultCellStyle = DataGridViewCellStyle10
        Me.VALORCHEQUE.HeaderText = "Vlr PIX"
        Me.VALORCHEQUE.Name = "VALORCHEQUE"
        Me.VALORCHEQUE.Width = 65
        '
        'VALORCARTAODEBITO
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.VALORCARTAODEBITO.DefaultCellStyle = DataGridViewCellStyle11
        Me.VALORCARTAODEBITO.HeaderText = "Vlr C.Deb."
        Me.VALORCARTAODEBITO.Name = "VALORCARTAODEBITO"
        Me.VALORCARTAODEBITO.Width = 65
        '
        'VALORCARTAOCREDITO
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.VALORCARTAOCREDITO.DefaultCellStyle = DataGridViewCellStyle12
        Me.VALORCARTAOCREDITO.HeaderText = "Vlr C.Crédito"
        Me.VALORCARTAOCREDITO.Name = "VALORCARTAOCREDITO"
        Me.VALORCARTAOCREDITO.Width = 65
        '
        'VALORTICKET
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.VALORTICKET.DefaultCellStyle = DataGridViewCellStyle13
        Me.VALORTICKET.HeaderText = "Vlr Ticket"
        Me.VALORTICKET.Name = "VALORTICKET"
        Me.VALORTICKET.Width = 65
        '
        'VlrAPPD
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.VlrAPPD.DefaultCellStyle = DataGridViewCellStyle14
        Me.VlrAPPD.HeaderText = "Vlr APPD"
        Me.VlrAPPD.Name = "VlrAPPD"
        Me.VlrAPPD.Width = 65
        '
        'VALORSANGRIA
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.VALORSANGRIA.DefaultCellStyle = DataGridViewCellStyle15
        Me.VALORSANGRIA.HeaderText = "Vlr Sangria"
        Me.VALORSANGRIA.Name = "VALORSANGRIA"
        Me.VALORSANGRIA.Width = 65
        '
        'VALORENTRADA
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.VALORENTRADA.DefaultCellStyle = DataGridViewCellStyle16
        Me.VALORENTRADA.HeaderText = "Vlr Entrada"
        Me.VALORENTRADA.Name = "VALORENTRADA"
        Me.VALORENTRADA.Width = 65
        '
        'ValorGarcom
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.ValorGarcom.DefaultCellStyle = DataGridViewCellStyle17
        Me.ValorGarcom.HeaderText = "Tx.Serviço"
        Me.ValorGarcom.Name = "ValorGarcom"
        Me.ValorGarcom.Width = 65
        '
        'VALORENTREGA
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.VALORENTREGA.DefaultCellStyle = DataGridViewCellStyle18
        Me.VALORENTREGA.HeaderText = "Vlr.Entrega"
        Me.VALORENTREGA.Name = "VALORENTREGA"
        Me.VALORENTREGA.Width = 65
        '
        'VlrFiado
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me.VlrFiado.DefaultCellStyle = DataGridViewCellStyle19
        Me.VlrFiado.HeaderText = "Vlr Fiado"
        Me.VlrFiado.Name = "VlrFiado"
        Me.VlrFiado.Width = 60
        '
        'VALORFECHAMENTO
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        Me.VALORFECHAMENTO.DefaultCellStyle = DataGridViewCellStyle20
        Me.VALORFECHAMENTO.HeaderText = "Vlr Fechamento"
        Me.VALORFECHAMENTO.Name = "VALORFECHAMENTO"
        Me.VALORFECHAMENTO.Visible = False
        Me.VALORFECHAMENTO.Width = 65
        '
        'STATUS
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        Me.STATUS.DefaultCellStyle = DataGridViewCellStyle21
        Me.STATUS.HeaderText = "Status"
        Me.STATUS.Name = "STATUS"
        Me.STATUS.Visible = False
        Me.STATUS.Width = 43
        '
        'DATAFECHAMENTO
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        Me.DATAFECHAMENTO.DefaultCellStyle = DataGridViewCellStyle22
        Me.DATAFECHAMENTO.HeaderText = "Data Fechamento"
        Me.DATAFECHAMENTO.Name = "DATAFECHAMENTO"
        Me.DATAFECHAMENTO.Visible = False
        Me.DATAFECHAMENTO.Width = 60
        '
        'HORAFECHAMENTO
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        Me.HORAFECHAMENTO.DefaultCellStyle = DataGridViewCellStyle23
        Me.HORAFECHAMENTO.HeaderText = "Hora Fechamento"
        Me.HORAFECHAMENTO.Name = "HORAFECHAMENTO"
        Me.HORAFECHAMENTO.Visible = False
        Me.HORAFECHAMENTO.Width = 50
        '
        'Turno
        '
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        Me.Turno.DefaultCellStyle = DataGridViewCellStyle24
        Me.Turno.HeaderText = "Turno"
        Me.Turno.Name = "Turno"
        Me.Turno.Width = 48
        '
        'QtdePessoas
        '
        Me.QtdePessoas.HeaderText = "Q.Pessoas"
        Me.QtdePessoas.Name = "QtdePessoas"
        Me.QtdePessoas.Width = 43
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.dbg_apura_caixa)
        Me.Panel2.Location = New System.Drawing.Point(1, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1255, 463)
        Me.Panel2.TabIndex = 2
        '
        'frm_pesq_apuracao_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1252, 590)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_pesq_apuracao_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de apuração de caixa."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_apura_caixa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txt_codigo_usuario_final As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_codigo_usuario_inicial As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_caixa_final As TextBox
    Friend WithEvents txt_caixa_inicial As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents dbg_apura_caixa As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents CMB_TURNO As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents bt_reimprimir_caixa As Button
    Friend WithEvents cmb_impressora_caixa As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents IDCAIXA As DataGridViewTextBoxColumn
    Friend WithEvents IDUSUARIO As DataGridViewTextBoxColumn
    Friend WithEvents DATAABERTURA As DataGridViewTextBoxColumn
    Friend WithEvents HORAABERTURA As DataGridViewTextBoxColumn
    Friend WithEvents VALORABERTURA As DataGridViewTextBoxColumn
    Friend WithEvents VALORTOTAL As DataGridViewTextBoxColumn
    Friend WithEvents VALORDESCONTO As DataGridViewTextBoxColumn
    Friend WithEvents VALORDINHEIRO As DataGridViewTextBoxColumn
    Friend WithEvents VALORCHEQUE As DataGridViewTextBoxColumn
    Friend WithEvents VALORCARTAODEBITO As DataGridViewTextBoxColumn
    Friend WithEvents VALORCARTAOCREDITO As DataGridViewTextBoxColumn
    Friend WithEvents VALORTICKET As DataGridViewTextBoxColumn
    Friend WithEvents VlrAPPD As DataGridViewTextBoxColumn
    Friend WithEvents VALORSANGRIA As DataGridViewTextBoxColumn
    Friend WithEvents VALORENTRADA As DataGridViewTextBoxColumn
    Friend WithEvents ValorGarcom As DataGridViewTextBoxColumn
    Friend WithEvents VALORENTREGA As DataGridViewTextBoxColumn
    Friend WithEvents VlrFiado As DataGridViewTextBoxColumn
    Friend WithEvents VALORFECHAMENTO As DataGridViewTextBoxColumn
    Friend WithEvents STATUS As DataGridViewTextBoxColumn
    Friend WithEvents DATAFECHAMENTO As DataGridViewTextBoxColumn
    Friend WithEvents HORAFECHAMENTO As DataGridViewTextBoxColumn
    Friend WithEvents Turno As DataGridViewTextBoxColumn
    Friend WithEvents QtdePessoas As DataGridViewTextBoxColumn
    Friend WithEvents lbl_valor_total As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel2 As Panel
End Class
