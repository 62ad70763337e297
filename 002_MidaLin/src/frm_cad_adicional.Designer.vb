<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_adicional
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dbg_categorias = New System.Windows.Forms.DataGridView()
        Me.Codigo_opcional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao_Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade_Gratuita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_venda_pausada_welriza = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_codigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_descricao = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.pct_imagem = New System.Windows.Forms.PictureBox()
        Me.chk_salvar_welriza = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_categorias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Purple
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(77, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(434, 25)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "Categorias a que pertence"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg_categorias
        '
        Me.dbg_categorias.BackgroundColor = System.Drawing.Color.White
        Me.dbg_categorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_categorias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo_opcional, Me.Descricao_Categoria, Me.Quantidade_Gratuita})
        Me.dbg_categorias.Location = New System.Drawing.Point(78, 129)
        Me.dbg_categorias.Name = "dbg_categorias"
        Me.dbg_categorias.RowHeadersVisible = False
        Me.dbg_categorias.Size = New System.Drawing.Size(433, 242)
        Me.dbg_categorias.TabIndex = 133
        '
        'Codigo_opcional
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo_opcional.DefaultCellStyle = DataGridViewCellStyle1
        Me.Codigo_opcional.HeaderText = "Código"
        Me.Codigo_opcional.Name = "Codigo_opcional"
        Me.Codigo_opcional.ReadOnly = True
        Me.Codigo_opcional.Width = 65
        '
        'Descricao_Categoria
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descricao_Categoria.DefaultCellStyle = DataGridViewCellStyle2
        Me.Descricao_Categoria.HeaderText = "Descrição"
        Me.Descricao_Categoria.Name = "Descricao_Categoria"
        Me.Descricao_Categoria.ReadOnly = True
        Me.Descricao_Categoria.Width = 260
        '
        'Quantidade_Gratuita
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantidade_Gratuita.DefaultCellStyle = DataGridViewCellStyle3
        Me.Quantidade_Gratuita.HeaderText = "Valor"
        Me.Quantidade_Gratuita.Name = "Quantidade_Gratuita"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(398, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 15)
        Me.Label4.TabIndex = 132
        Me.Label4.Text = "S = Sim / N = Não"
        '
        'cmb_venda_pausada_welriza
        '
        Me.cmb_venda_pausada_welriza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_venda_pausada_welriza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_venda_pausada_welriza.FormattingEnabled = True
        Me.cmb_venda_pausada_welriza.Items.AddRange(New Object() {"S", "N"})
        Me.cmb_venda_pausada_welriza.Location = New System.Drawing.Point(303, 18)
        Me.cmb_venda_pausada_welriza.Name = "cmb_venda_pausada_welriza"
        Me.cmb_venda_pausada_welriza.Size = New System.Drawing.Size(88, 23)
        Me.cmb_venda_pausada_welriza.TabIndex = 125
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(198, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(101, 15)
        Me.Label49.TabIndex = 131
        Me.Label49.Text = "Venda Pausada?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(28, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Código"
        '
        'txt_id_codigo
        '
        Me.txt_id_codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_codigo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_codigo.Location = New System.Drawing.Point(78, 19)
        Me.txt_id_codigo.MaxLength = 6
        Me.txt_id_codigo.Name = "txt_id_codigo"
        Me.txt_id_codigo.Size = New System.Drawing.Size(100, 21)
        Me.txt_id_codigo.TabIndex = 124
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "Descrição"
        '
        'txt_descricao
        '
        Me.txt_descricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao.Location = New System.Drawing.Point(78, 48)
        Me.txt_descricao.MaxLength = 150
        Me.txt_descricao.Name = "txt_descricao"
        Me.txt_descricao.Size = New System.Drawing.Size(433, 21)
        Me.txt_descricao.TabIndex = 126
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 13
        Me.bt_salvar.Text = "Salvar"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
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
        Me.bt_excluir.Location = New System.Drawing.Point(12, 66)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(138, 50)
        Me.bt_excluir.TabIndex = 14
        Me.bt_excluir.Text = "Excluir"
        Me.bt_excluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.AutoEllipsis = True
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 120)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 15
        Me.bt_pesquisar.Text = "Pesquisar"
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 229)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 17
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.White
        Me.bt_limpar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_limpar.FlatAppearance.BorderSize = 0
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.nbtlimpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 174)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 50)
        Me.bt_limpar.TabIndex = 16
        Me.bt_limpar.Text = "Limpar"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'pct_imagem
        '
        Me.pct_imagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pct_imagem.Location = New System.Drawing.Point(760, 432)
        Me.pct_imagem.Name = "pct_imagem"
        Me.pct_imagem.Size = New System.Drawing.Size(278, 208)
        Me.pct_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_imagem.TabIndex = 130
        Me.pct_imagem.TabStop = False
        Me.pct_imagem.Visible = False
        '
        'chk_salvar_welriza
        '
        Me.chk_salvar_welriza.AutoSize = True
        Me.chk_salvar_welriza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_salvar_welriza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chk_salvar_welriza.Location = New System.Drawing.Point(78, 79)
        Me.chk_salvar_welriza.Name = "chk_salvar_welriza"
        Me.chk_salvar_welriza.Size = New System.Drawing.Size(127, 19)
        Me.chk_salvar_welriza.TabIndex = 136
        Me.chk_salvar_welriza.Text = "Salvar no Evrevo?"
        Me.chk_salvar_welriza.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.chk_salvar_welriza)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.dbg_categorias)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmb_venda_pausada_welriza)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txt_id_codigo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_descricao)
        Me.Panel1.Location = New System.Drawing.Point(159, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 389)
        Me.Panel1.TabIndex = 137
        '
        'frm_cad_adicional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(699, 409)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.pct_imagem)
        Me.Name = "frm_cad_adicional"
        Me.Text = "Cadastro de Adicional de Produto"
        CType(Me.dbg_categorias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents dbg_categorias As DataGridView
    Friend WithEvents Codigo_opcional As DataGridViewTextBoxColumn
    Friend WithEvents Descricao_Categoria As DataGridViewTextBoxColumn
    Friend WithEvents Quantidade_Gratuita As DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents pct_imagem As PictureBox
    Friend WithEvents cmb_venda_pausada_welriza As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_codigo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_descricao As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents chk_salvar_welriza As CheckBox
    Friend WithEvents Panel1 As Panel
End Class
