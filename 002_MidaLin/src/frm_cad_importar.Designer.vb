<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_importar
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
        Me.txt_arquivo = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmb_tabela = New System.Windows.Forms.ComboBox()
        Me.dbg_dados = New System.Windows.Forms.DataGridView()
        CType(Me.dbg_dados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_arquivo
        '
        Me.txt_arquivo.Location = New System.Drawing.Point(146, 13)
        Me.txt_arquivo.Name = "txt_arquivo"
        Me.txt_arquivo.Size = New System.Drawing.Size(514, 20)
        Me.txt_arquivo.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(666, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Procurar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(748, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Carregar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = My.Resources.Resources.nbtsalvar
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(686, 601)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 50)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Salvar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmb_tabela
        '
        Me.cmb_tabela.FormattingEnabled = True
        Me.cmb_tabela.Items.AddRange(New Object() {"Bairros", "Clientes", "Produtos", "Grupos", "Impostos"})
        Me.cmb_tabela.Location = New System.Drawing.Point(12, 13)
        Me.cmb_tabela.Name = "cmb_tabela"
        Me.cmb_tabela.Size = New System.Drawing.Size(128, 21)
        Me.cmb_tabela.TabIndex = 4
        Me.cmb_tabela.Text = "Tabela de:"
        '
        'dbg_dados
        '
        Me.dbg_dados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_dados.Location = New System.Drawing.Point(13, 40)
        Me.dbg_dados.Name = "dbg_dados"
        Me.dbg_dados.Size = New System.Drawing.Size(810, 555)
        Me.dbg_dados.TabIndex = 5
        '
        'frm_cad_importar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 658)
        Me.Controls.Add(Me.dbg_dados)
        Me.Controls.Add(Me.cmb_tabela)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt_arquivo)
        Me.Name = "frm_cad_importar"
        Me.Text = "Rotina de importação"
        CType(Me.dbg_dados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_arquivo As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents cmb_tabela As ComboBox
    Friend WithEvents dbg_dados As DataGridView
End Class
