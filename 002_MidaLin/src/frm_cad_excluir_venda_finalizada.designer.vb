<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_excluir_venda_finalizada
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dbg_pedidos = New System.Windows.Forms.DataGridView()
        Me.mesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bloqueada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCaixa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.txt_telefone = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_nome = New System.Windows.Forms.Label()
        Me.dbg_produtos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_2 = New System.Windows.Forms.RadioButton()
        Me.opt_1 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_pedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_pedidos
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg_pedidos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_pedidos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pedidos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mesa, Me.Bloqueada, Me.IdVenda, Me.IdCaixa})
        Me.dbg_pedidos.Location = New System.Drawing.Point(16, 40)
        Me.dbg_pedidos.Name = "dbg_pedidos"
        Me.dbg_pedidos.ReadOnly = True
        Me.dbg_pedidos.RowHeadersVisible = False
        Me.dbg_pedidos.Size = New System.Drawing.Size(259, 396)
        Me.dbg_pedidos.TabIndex = 33
        '
        'mesa
        '
        Me.mesa.HeaderText = "Data"
        Me.mesa.Name = "mesa"
        Me.mesa.Width = 85
        '
        'Bloqueada
        '
        Me.Bloqueada.HeaderText = "Valor"
        Me.Bloqueada.Name = "Bloqueada"
        Me.Bloqueada.Width = 85
        '
        'IdVenda
        '
        Me.IdVenda.HeaderText = "Id.Venda"
        Me.IdVenda.Name = "IdVenda"
        Me.IdVenda.Width = 85
        '
        'IdCaixa
        '
        Me.IdCaixa.HeaderText = "IdCaixa"
        Me.IdCaixa.Name = "IdCaixa"
        Me.IdCaixa.Visible = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.White
        Me.bt_excluir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_excluir.FlatAppearance.BorderSize = 0
        Me.bt_excluir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.nbtexcluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(7, 143)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(158, 50)
        Me.bt_excluir.TabIndex = 24
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_excluir.UseVisualStyleBackColor = False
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
        Me.bt_sair.Location = New System.Drawing.Point(7, 197)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(158, 50)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'txt_telefone
        '
        Me.txt_telefone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone.Location = New System.Drawing.Point(69, 10)
        Me.txt_telefone.MaxLength = 20
        Me.txt_telefone.Name = "txt_telefone"
        Me.txt_telefone.Size = New System.Drawing.Size(100, 21)
        Me.txt_telefone.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(13, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Telefone"
        '
        'lbl_nome
        '
        Me.lbl_nome.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_nome.Location = New System.Drawing.Point(174, 12)
        Me.lbl_nome.Name = "lbl_nome"
        Me.lbl_nome.Size = New System.Drawing.Size(588, 19)
        Me.lbl_nome.TabIndex = 34
        Me.lbl_nome.Text = "Nome do cliente"
        '
        'dbg_produtos
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg_produtos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_produtos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produtos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produtos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.VlrUnit, Me.VlrTotal})
        Me.dbg_produtos.Location = New System.Drawing.Point(281, 41)
        Me.dbg_produtos.Name = "dbg_produtos"
        Me.dbg_produtos.RowHeadersVisible = False
        Me.dbg_produtos.Size = New System.Drawing.Size(502, 396)
        Me.dbg_produtos.TabIndex = 35
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Produto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 260
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Qtde"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'VlrUnit
        '
        Me.VlrUnit.HeaderText = "Vlr.Unit."
        Me.VlrUnit.Name = "VlrUnit"
        Me.VlrUnit.Width = 85
        '
        'VlrTotal
        '
        Me.VlrTotal.HeaderText = "Vlr.Total"
        Me.VlrTotal.Name = "VlrTotal"
        Me.VlrTotal.Width = 85
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_2)
        Me.GroupBox1.Controls.Add(Me.opt_1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 125)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opção"
        '
        'opt_2
        '
        Me.opt_2.AutoSize = True
        Me.opt_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.opt_2.Location = New System.Drawing.Point(11, 86)
        Me.opt_2.Name = "opt_2"
        Me.opt_2.Size = New System.Drawing.Size(112, 18)
        Me.opt_2.TabIndex = 1
        Me.opt_2.TabStop = True
        Me.opt_2.Text = "Apenas Excluir"
        Me.opt_2.UseVisualStyleBackColor = True
        '
        'opt_1
        '
        Me.opt_1.AutoSize = True
        Me.opt_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.opt_1.Location = New System.Drawing.Point(11, 27)
        Me.opt_1.Name = "opt_1"
        Me.opt_1.Size = New System.Drawing.Size(142, 32)
        Me.opt_1.TabIndex = 0
        Me.opt_1.TabStop = True
        Me.opt_1.Text = "Excluir e Recalcular " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o Caixa"
        Me.opt_1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.dbg_produtos)
        Me.Panel1.Controls.Add(Me.lbl_nome)
        Me.Panel1.Controls.Add(Me.dbg_pedidos)
        Me.Panel1.Controls.Add(Me.txt_telefone)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(173, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(795, 449)
        Me.Panel1.TabIndex = 37
        '
        'frm_cad_excluir_venda_finalizada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(976, 478)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_sair)
        Me.Name = "frm_cad_excluir_venda_finalizada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Excluir venda finalizada"
        CType(Me.dbg_pedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dbg_pedidos As DataGridView
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents txt_telefone As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_nome As Label
    Friend WithEvents dbg_produtos As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents VlrUnit As DataGridViewTextBoxColumn
    Friend WithEvents VlrTotal As DataGridViewTextBoxColumn
    Friend WithEvents mesa As DataGridViewTextBoxColumn
    Friend WithEvents Bloqueada As DataGridViewTextBoxColumn
    Friend WithEvents IdVenda As DataGridViewTextBoxColumn
    Friend WithEvents IdCaixa As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents opt_2 As RadioButton
    Friend WithEvents opt_1 As RadioButton
    Friend WithEvents Panel1 As Panel
End Class
