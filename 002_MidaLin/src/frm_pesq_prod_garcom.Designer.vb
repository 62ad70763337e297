<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_prod_garcom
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
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_resultado = New System.Windows.Forms.DataGridView()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codprod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_custo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valortotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_total_venda = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_total_diferenca = New System.Windows.Forms.Label()
        Me.lbl_total_custo = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_total_adiantamentos = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dbg_despesas_funcionarios = New System.Windows.Forms.DataGridView()
        Me.data_lancamento_despesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_despesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao_Despesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_total_liquido = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.dbg_resultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_despesas_funcionarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.AutoSize = True
        Me.lbl_mensagem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_mensagem.Location = New System.Drawing.Point(158, 16)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(90, 28)
        Me.lbl_mensagem.TabIndex = 0
        Me.lbl_mensagem.Text = "Label1"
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
        Me.bt_sair.Location = New System.Drawing.Point(14, 10)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 48
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dbg_resultado
        '
        Me.dbg_resultado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_resultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_resultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Data, Me.Mesa, Me.Codprod, Me.DescricaoProduto, Me.Quantidade, Me.valor_custo, Me.Valortotal})
        Me.dbg_resultado.Location = New System.Drawing.Point(158, 52)
        Me.dbg_resultado.Name = "dbg_resultado"
        Me.dbg_resultado.RowHeadersVisible = False
        Me.dbg_resultado.Size = New System.Drawing.Size(958, 314)
        Me.dbg_resultado.TabIndex = 49
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        '
        'Mesa
        '
        Me.Mesa.HeaderText = "Mesa"
        Me.Mesa.Name = "Mesa"
        '
        'Codprod
        '
        Me.Codprod.HeaderText = "Cód.Prod."
        Me.Codprod.Name = "Codprod"
        '
        'DescricaoProduto
        '
        Me.DescricaoProduto.HeaderText = "DescricaoProduto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 350
        '
        'Quantidade
        '
        Me.Quantidade.HeaderText = "Quantidade"
        Me.Quantidade.Name = "Quantidade"
        '
        'valor_custo
        '
        Me.valor_custo.HeaderText = "Valor Total"
        Me.valor_custo.Name = "valor_custo"
        '
        'Valortotal
        '
        Me.Valortotal.HeaderText = "Valor Custo"
        Me.Valortotal.Name = "Valortotal"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(852, 385)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Total de Custo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(852, 490)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 20)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Total de Venda"
        '
        'lbl_total_venda
        '
        Me.lbl_total_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_venda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_total_venda.Location = New System.Drawing.Point(997, 490)
        Me.lbl_total_venda.Name = "lbl_total_venda"
        Me.lbl_total_venda.Size = New System.Drawing.Size(105, 20)
        Me.lbl_total_venda.TabIndex = 53
        Me.lbl_total_venda.Text = "0,00"
        Me.lbl_total_venda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(855, 519)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 20)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Diferença"
        '
        'lbl_total_diferenca
        '
        Me.lbl_total_diferenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_diferenca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_total_diferenca.Location = New System.Drawing.Point(998, 520)
        Me.lbl_total_diferenca.Name = "lbl_total_diferenca"
        Me.lbl_total_diferenca.Size = New System.Drawing.Size(105, 20)
        Me.lbl_total_diferenca.TabIndex = 55
        Me.lbl_total_diferenca.Text = "0,00"
        Me.lbl_total_diferenca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_total_custo
        '
        Me.lbl_total_custo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_custo.ForeColor = System.Drawing.Color.Red
        Me.lbl_total_custo.Location = New System.Drawing.Point(998, 385)
        Me.lbl_total_custo.Name = "lbl_total_custo"
        Me.lbl_total_custo.Size = New System.Drawing.Size(105, 20)
        Me.lbl_total_custo.TabIndex = 56
        Me.lbl_total_custo.Text = "0,00"
        Me.lbl_total_custo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.Location = New System.Drawing.Point(842, 563)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(274, 55)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "Imprimir"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'lbl_total_adiantamentos
        '
        Me.lbl_total_adiantamentos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_adiantamentos.ForeColor = System.Drawing.Color.Red
        Me.lbl_total_adiantamentos.Location = New System.Drawing.Point(998, 414)
        Me.lbl_total_adiantamentos.Name = "lbl_total_adiantamentos"
        Me.lbl_total_adiantamentos.Size = New System.Drawing.Size(105, 20)
        Me.lbl_total_adiantamentos.TabIndex = 59
        Me.lbl_total_adiantamentos.Text = "0,00"
        Me.lbl_total_adiantamentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(852, 414)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 20)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Adiantamento(s)"
        '
        'dbg_despesas_funcionarios
        '
        Me.dbg_despesas_funcionarios.BackgroundColor = System.Drawing.Color.White
        Me.dbg_despesas_funcionarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_despesas_funcionarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_lancamento_despesa, Me.valor_despesa, Me.Descricao_Despesa})
        Me.dbg_despesas_funcionarios.Location = New System.Drawing.Point(159, 385)
        Me.dbg_despesas_funcionarios.Name = "dbg_despesas_funcionarios"
        Me.dbg_despesas_funcionarios.RowHeadersVisible = False
        Me.dbg_despesas_funcionarios.Size = New System.Drawing.Size(677, 233)
        Me.dbg_despesas_funcionarios.TabIndex = 60
        '
        'data_lancamento_despesa
        '
        Me.data_lancamento_despesa.HeaderText = "Data Lçto."
        Me.data_lancamento_despesa.Name = "data_lancamento_despesa"
        Me.data_lancamento_despesa.ReadOnly = True
        '
        'valor_despesa
        '
        Me.valor_despesa.HeaderText = "Valor Despesa"
        Me.valor_despesa.Name = "valor_despesa"
        Me.valor_despesa.ReadOnly = True
        '
        'Descricao_Despesa
        '
        Me.Descricao_Despesa.HeaderText = "Descrição da Despesa"
        Me.Descricao_Despesa.Name = "Descricao_Despesa"
        Me.Descricao_Despesa.ReadOnly = True
        Me.Descricao_Despesa.Width = 468
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Controls.Add(Me.lbl_total_liquido)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(842, 442)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(274, 39)
        Me.Panel1.TabIndex = 61
        '
        'lbl_total_liquido
        '
        Me.lbl_total_liquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_liquido.ForeColor = System.Drawing.Color.White
        Me.lbl_total_liquido.Location = New System.Drawing.Point(156, 8)
        Me.lbl_total_liquido.Name = "lbl_total_liquido"
        Me.lbl_total_liquido.Size = New System.Drawing.Size(105, 20)
        Me.lbl_total_liquido.TabIndex = 61
        Me.lbl_total_liquido.Text = "0,00"
        Me.lbl_total_liquido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(10, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 20)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Valor à Receber"
        '
        'frm_pesq_prod_garcom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1128, 629)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_despesas_funcionarios)
        Me.Controls.Add(Me.lbl_total_adiantamentos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbl_total_custo)
        Me.Controls.Add(Me.lbl_total_diferenca)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_total_venda)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_resultado)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_pesq_prod_garcom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.dbg_resultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_despesas_funcionarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_mensagem As Label
    Friend WithEvents bt_sair As Button
    Friend WithEvents dbg_resultado As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_total_venda As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lbl_total_diferenca As Label
    Friend WithEvents lbl_total_custo As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents lbl_total_adiantamentos As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dbg_despesas_funcionarios As DataGridView
    Friend WithEvents data_lancamento_despesa As DataGridViewTextBoxColumn
    Friend WithEvents valor_despesa As DataGridViewTextBoxColumn
    Friend WithEvents Descricao_Despesa As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl_total_liquido As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Mesa As DataGridViewTextBoxColumn
    Friend WithEvents Codprod As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoProduto As DataGridViewTextBoxColumn
    Friend WithEvents Quantidade As DataGridViewTextBoxColumn
    Friend WithEvents valor_custo As DataGridViewTextBoxColumn
    Friend WithEvents Valortotal As DataGridViewTextBoxColumn
End Class
