<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_pesq_mov_produto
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt_pesquisar_familia = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox()
        Me.dbg_pesq_produto = New System.Windows.Forms.DataGridView()
        Me.dbg_data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_descricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg_quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_pesq_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_pesquisar_familia
        '
        Me.bt_pesquisar_familia.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar_familia.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar_familia.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar_familia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar_familia.Image = Global.MidaLin.My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar_familia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar_familia.Location = New System.Drawing.Point(12, 12)
        Me.bt_pesquisar_familia.Name = "bt_pesquisar_familia"
        Me.bt_pesquisar_familia.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar_familia.TabIndex = 14
        Me.bt_pesquisar_familia.Text = "Pesquisar"
        Me.bt_pesquisar_familia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar_familia.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = Global.MidaLin.My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 120)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(103, 16)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(307, 23)
        Me.cmb_produto_inicial.TabIndex = 13
        '
        'dbg_pesq_produto
        '
        Me.dbg_pesq_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesq_produto.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesq_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesq_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dbg_data, Me.dbg_id_produto, Me.dbg_descricao, Me.dbg_quantidade})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_pesq_produto.DefaultCellStyle = DataGridViewCellStyle5
        Me.dbg_pesq_produto.Location = New System.Drawing.Point(13, 104)
        Me.dbg_pesq_produto.Name = "dbg_pesq_produto"
        Me.dbg_pesq_produto.RowHeadersVisible = False
        Me.dbg_pesq_produto.Size = New System.Drawing.Size(796, 418)
        Me.dbg_pesq_produto.TabIndex = 11
        '
        'dbg_data
        '
        Me.dbg_data.HeaderText = "Data"
        Me.dbg_data.Name = "dbg_data"
        Me.dbg_data.ReadOnly = True
        '
        'dbg_id_produto
        '
        Me.dbg_id_produto.HeaderText = "Id.Produto"
        Me.dbg_id_produto.Name = "dbg_id_produto"
        Me.dbg_id_produto.ReadOnly = True
        '
        'dbg_descricao
        '
        Me.dbg_descricao.HeaderText = "Descrição"
        Me.dbg_descricao.Name = "dbg_descricao"
        Me.dbg_descricao.ReadOnly = True
        Me.dbg_descricao.Width = 490
        '
        'dbg_quantidade
        '
        Me.dbg_quantidade.HeaderText = "Qtde."
        Me.dbg_quantidade.Name = "dbg_quantidade"
        Me.dbg_quantidade.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Produto Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(416, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Produto Final"
        '
        'dt
        '
        Me.dt.AutoSize = True
        Me.dt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.Location = New System.Drawing.Point(436, 50)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(63, 15)
        Me.dt.TabIndex = 18
        Me.dt.Text = "Data Final"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 15)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Data Inicial"
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(502, 16)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(307, 23)
        Me.cmb_produto_final.TabIndex = 19
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(103, 47)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(125, 20)
        Me.dt_data_inicial.TabIndex = 20
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(502, 47)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(125, 20)
        Me.dt_data_final.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(58, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Status"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"Todos", "Entrada", "Saída"})
        Me.cmb_status.Location = New System.Drawing.Point(103, 75)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(125, 21)
        Me.cmb_status.TabIndex = 23
        Me.cmb_status.Text = "Tipo de Movimento"
        '
        'bt_imprimir
        '
        Me.bt_imprimir.BackColor = System.Drawing.Color.White
        Me.bt_imprimir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_imprimir.FlatAppearance.BorderSize = 0
        Me.bt_imprimir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_imprimir.Image = Global.MidaLin.My.Resources.Resources.nbtimpressora
        Me.bt_imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir.Location = New System.Drawing.Point(12, 66)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(138, 50)
        Me.bt_imprimir.TabIndex = 27
        Me.bt_imprimir.Text = "Imprimir"
        Me.bt_imprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_imprimir.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.cmb_status)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.cmb_produto_final)
        Me.Panel1.Controls.Add(Me.dt)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmb_produto_inicial)
        Me.Panel1.Controls.Add(Me.dbg_pesq_produto)
        Me.Panel1.Location = New System.Drawing.Point(159, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(818, 537)
        Me.Panel1.TabIndex = 28
        '
        'frm_pesq_mov_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(989, 562)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_imprimir)
        Me.Controls.Add(Me.bt_pesquisar_familia)
        Me.Controls.Add(Me.bt_sair)
        Me.Name = "frm_pesq_mov_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de movimento de produto"
        CType(Me.dbg_pesq_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bt_pesquisar_familia As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents cmb_produto_inicial As ComboBox
    Friend WithEvents dbg_pesq_produto As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents dt As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb_produto_final As ComboBox
    Friend WithEvents dt_data_inicial As DateTimePicker
    Friend WithEvents dt_data_final As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents dbg_data As DataGridViewTextBoxColumn
    Friend WithEvents dbg_id_produto As DataGridViewTextBoxColumn
    Friend WithEvents dbg_descricao As DataGridViewTextBoxColumn
    Friend WithEvents dbg_quantidade As DataGridViewTextBoxColumn
    Friend WithEvents bt_imprimir As Button
    Friend WithEvents Panel1 As Panel
End Class
