<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_cartao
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_cartao = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_prazo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_taxa = New System.Windows.Forms.Label()
        Me.dbg_cartao = New System.Windows.Forms.DataGridView()
        Me.DataCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorBruto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDesconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorLiquido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_credito = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_pesquisa = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_valor_total_bruto = New System.Windows.Forms.Label()
        Me.lbl_valor_descontado = New System.Windows.Forms.Label()
        Me.lbl_valor_final_a_receber = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_cartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(9, 15)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 26
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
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
        Me.bt_sair.Location = New System.Drawing.Point(9, 69)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(65, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 15)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Cartão"
        '
        'cmb_cartao
        '
        Me.cmb_cartao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cartao.FormattingEnabled = True
        Me.cmb_cartao.Items.AddRange(New Object() {"Debito Mastercard", "Debito Visa", "Debito Elo", "Debito Outros", "Credito Mastercard", "Credito Visa", "Credito Elo", "Credito Outros"})
        Me.cmb_cartao.Location = New System.Drawing.Point(113, 10)
        Me.cmb_cartao.Name = "cmb_cartao"
        Me.cmb_cartao.Size = New System.Drawing.Size(184, 23)
        Me.cmb_cartao.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(299, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Prazo"
        '
        'lbl_prazo
        '
        Me.lbl_prazo.AutoSize = True
        Me.lbl_prazo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_prazo.ForeColor = System.Drawing.Color.Green
        Me.lbl_prazo.Location = New System.Drawing.Point(339, 15)
        Me.lbl_prazo.Name = "lbl_prazo"
        Me.lbl_prazo.Size = New System.Drawing.Size(21, 15)
        Me.lbl_prazo.TabIndex = 32
        Me.lbl_prazo.Text = "01"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(368, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Taxa"
        '
        'lbl_taxa
        '
        Me.lbl_taxa.AutoSize = True
        Me.lbl_taxa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_taxa.ForeColor = System.Drawing.Color.Green
        Me.lbl_taxa.Location = New System.Drawing.Point(405, 15)
        Me.lbl_taxa.Name = "lbl_taxa"
        Me.lbl_taxa.Size = New System.Drawing.Size(21, 15)
        Me.lbl_taxa.TabIndex = 34
        Me.lbl_taxa.Text = "01"
        '
        'dbg_cartao
        '
        Me.dbg_cartao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_cartao.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_cartao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_cartao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataCompra, Me.ValorBruto, Me.ValorDesconto, Me.ValorLiquido})
        Me.dbg_cartao.Location = New System.Drawing.Point(12, 76)
        Me.dbg_cartao.Name = "dbg_cartao"
        Me.dbg_cartao.RowHeadersVisible = False
        Me.dbg_cartao.Size = New System.Drawing.Size(547, 394)
        Me.dbg_cartao.TabIndex = 35
        '
        'DataCompra
        '
        Me.DataCompra.HeaderText = "Data Compra"
        Me.DataCompra.Name = "DataCompra"
        Me.DataCompra.Width = 160
        '
        'ValorBruto
        '
        Me.ValorBruto.HeaderText = "Valor Bruto"
        Me.ValorBruto.Name = "ValorBruto"
        Me.ValorBruto.Width = 125
        '
        'ValorDesconto
        '
        Me.ValorDesconto.HeaderText = "Valor Descontado"
        Me.ValorDesconto.Name = "ValorDesconto"
        Me.ValorDesconto.Width = 125
        '
        'ValorLiquido
        '
        Me.ValorLiquido.HeaderText = "Valor Liquido"
        Me.ValorLiquido.Name = "ValorLiquido"
        Me.ValorLiquido.Width = 125
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(16, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 15)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Data do Crédito"
        '
        'dt_data_credito
        '
        Me.dt_data_credito.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_credito.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_credito.Location = New System.Drawing.Point(112, 40)
        Me.dt_data_credito.Name = "dt_data_credito"
        Me.dt_data_credito.Size = New System.Drawing.Size(103, 21)
        Me.dt_data_credito.TabIndex = 37
        '
        'dt_data_pesquisa
        '
        Me.dt_data_pesquisa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_pesquisa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_pesquisa.Location = New System.Drawing.Point(453, 11)
        Me.dt_data_pesquisa.Name = "dt_data_pesquisa"
        Me.dt_data_pesquisa.Size = New System.Drawing.Size(103, 21)
        Me.dt_data_pesquisa.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(449, 509)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 17)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Valor Total Bruto"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(449, 538)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 17)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Valor Descontado"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(449, 569)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 17)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Valor Final a Receber"
        '
        'lbl_valor_total_bruto
        '
        Me.lbl_valor_total_bruto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_total_bruto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_valor_total_bruto.Location = New System.Drawing.Point(626, 506)
        Me.lbl_valor_total_bruto.Name = "lbl_valor_total_bruto"
        Me.lbl_valor_total_bruto.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_total_bruto.TabIndex = 42
        Me.lbl_valor_total_bruto.Text = "0,00"
        Me.lbl_valor_total_bruto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_descontado
        '
        Me.lbl_valor_descontado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_descontado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_descontado.Location = New System.Drawing.Point(626, 534)
        Me.lbl_valor_descontado.Name = "lbl_valor_descontado"
        Me.lbl_valor_descontado.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_descontado.TabIndex = 43
        Me.lbl_valor_descontado.Text = "0,00"
        Me.lbl_valor_descontado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_final_a_receber
        '
        Me.lbl_valor_final_a_receber.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_final_a_receber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_final_a_receber.Location = New System.Drawing.Point(626, 564)
        Me.lbl_valor_final_a_receber.Name = "lbl_valor_final_a_receber"
        Me.lbl_valor_final_a_receber.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_final_a_receber.TabIndex = 44
        Me.lbl_valor_final_a_receber.Text = "0,00"
        Me.lbl_valor_final_a_receber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.dt_data_pesquisa)
        Me.Panel1.Controls.Add(Me.dt_data_credito)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dbg_cartao)
        Me.Panel1.Controls.Add(Me.lbl_taxa)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbl_prazo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmb_cartao)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(155, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 478)
        Me.Panel1.TabIndex = 45
        '
        'frm_pesq_cartao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(736, 599)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_valor_final_a_receber)
        Me.Controls.Add(Me.lbl_valor_descontado)
        Me.Controls.Add(Me.lbl_valor_total_bruto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.Name = "frm_pesq_cartao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa vencimento de cartão de débito ou crédito"
        CType(Me.dbg_cartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_cartao As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_prazo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_taxa As System.Windows.Forms.Label
    Friend WithEvents dbg_cartao As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt_data_credito As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_pesquisa As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_total_bruto As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_descontado As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_final_a_receber As System.Windows.Forms.Label
    Friend WithEvents DataCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorBruto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDesconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorLiquido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
