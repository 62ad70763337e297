<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_produtos_comprados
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
        Me.dbg_pesq_prod_comprados = New System.Windows.Forms.DataGridView()
        Me.QUANTIDADE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DESCRICAOPRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DATAEMISSAO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_sair = New System.Windows.Forms.Button()
        CType(Me.dbg_pesq_prod_comprados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_pesq_prod_comprados
        '
        Me.dbg_pesq_prod_comprados.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesq_prod_comprados.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesq_prod_comprados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesq_prod_comprados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QUANTIDADE, Me.DESCRICAOPRODUTO, Me.DATAEMISSAO})
        Me.dbg_pesq_prod_comprados.Location = New System.Drawing.Point(15, 15)
        Me.dbg_pesq_prod_comprados.Name = "dbg_pesq_prod_comprados"
        Me.dbg_pesq_prod_comprados.RowHeadersVisible = False
        Me.dbg_pesq_prod_comprados.Size = New System.Drawing.Size(473, 525)
        Me.dbg_pesq_prod_comprados.TabIndex = 0
        '
        'QUANTIDADE
        '
        Me.QUANTIDADE.HeaderText = "Quantidade"
        Me.QUANTIDADE.Name = "QUANTIDADE"
        Me.QUANTIDADE.Width = 60
        '
        'DESCRICAOPRODUTO
        '
        Me.DESCRICAOPRODUTO.HeaderText = "Descrição Produto"
        Me.DESCRICAOPRODUTO.Name = "DESCRICAOPRODUTO"
        Me.DESCRICAOPRODUTO.Width = 310
        '
        'DATAEMISSAO
        '
        Me.DATAEMISSAO.HeaderText = "Data Emissão"
        Me.DATAEMISSAO.Name = "DATAEMISSAO"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(353, 546)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sar&R"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_pesq_produtos_comprados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(505, 600)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.dbg_pesq_prod_comprados)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "frm_pesq_produtos_comprados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Produtos Comprados por Cliente"
        CType(Me.dbg_pesq_prod_comprados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_pesq_prod_comprados As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents QUANTIDADE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRICAOPRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATAEMISSAO As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
