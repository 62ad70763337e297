<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_caixa_produto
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.CódigoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoFamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Preço = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_pesquisa_produto = New System.Windows.Forms.TextBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_produto
        '
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CódigoProduto, Me.DescricaoFamilia, Me.Preço})
        Me.dbg_produto.Location = New System.Drawing.Point(12, 50)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.ReadOnly = True
        Me.dbg_produto.Size = New System.Drawing.Size(761, 488)
        Me.dbg_produto.TabIndex = 3
        '
        'CódigoProduto
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CódigoProduto.DefaultCellStyle = DataGridViewCellStyle2
        Me.CódigoProduto.HeaderText = "Cód.Prod."
        Me.CódigoProduto.Name = "CódigoProduto"
        Me.CódigoProduto.Width = 90
        '
        'DescricaoFamilia
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoFamilia.DefaultCellStyle = DataGridViewCellStyle3
        Me.DescricaoFamilia.HeaderText = "Descrição"
        Me.DescricaoFamilia.Name = "DescricaoFamilia"
        Me.DescricaoFamilia.Width = 470
        '
        'Preço
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preço.DefaultCellStyle = DataGridViewCellStyle4
        Me.Preço.HeaderText = "Preço"
        Me.Preço.Name = "Preço"
        Me.Preço.Width = 150
        '
        'txt_pesquisa_produto
        '
        Me.txt_pesquisa_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_pesquisa_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pesquisa_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pesquisa_produto.ForeColor = System.Drawing.Color.Yellow
        Me.txt_pesquisa_produto.Location = New System.Drawing.Point(11, 9)
        Me.txt_pesquisa_produto.Name = "txt_pesquisa_produto"
        Me.txt_pesquisa_produto.Size = New System.Drawing.Size(762, 32)
        Me.txt_pesquisa_produto.TabIndex = 2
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
        Me.bt_sair.Location = New System.Drawing.Point(638, 549)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 22
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_cad_caixa_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(785, 606)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_produto)
        Me.Controls.Add(Me.txt_pesquisa_produto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_cad_caixa_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa produto"
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dbg_produto As DataGridView
    Friend WithEvents txt_pesquisa_produto As TextBox
    Friend WithEvents CódigoProduto As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoFamilia As DataGridViewTextBoxColumn
    Friend WithEvents Preço As DataGridViewTextBoxColumn
    Friend WithEvents bt_sair As Button
End Class
