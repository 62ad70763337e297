<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_produto_import_imposto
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.bt_carregar = New System.Windows.Forms.Button()
        Me.bt_procurar = New System.Windows.Forms.Button()
        Me.txt_arquivo = New System.Windows.Forms.TextBox()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(759, 449)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Location = New System.Drawing.Point(12, 38)
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.Size = New System.Drawing.Size(822, 405)
        Me.dbg_itens.TabIndex = 35
        '
        'bt_carregar
        '
        Me.bt_carregar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_carregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_carregar.ForeColor = System.Drawing.Color.White
        Me.bt_carregar.Location = New System.Drawing.Point(729, 11)
        Me.bt_carregar.Name = "bt_carregar"
        Me.bt_carregar.Size = New System.Drawing.Size(105, 21)
        Me.bt_carregar.TabIndex = 32
        Me.bt_carregar.Text = "Carregar"
        Me.bt_carregar.UseVisualStyleBackColor = False
        '
        'bt_procurar
        '
        Me.bt_procurar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_procurar.Location = New System.Drawing.Point(690, 11)
        Me.bt_procurar.Name = "bt_procurar"
        Me.bt_procurar.Size = New System.Drawing.Size(33, 21)
        Me.bt_procurar.TabIndex = 31
        Me.bt_procurar.Text = "..."
        Me.bt_procurar.UseVisualStyleBackColor = True
        '
        'txt_arquivo
        '
        Me.txt_arquivo.Location = New System.Drawing.Point(12, 12)
        Me.txt_arquivo.Name = "txt_arquivo"
        Me.txt_arquivo.Size = New System.Drawing.Size(672, 20)
        Me.txt_arquivo.TabIndex = 34
        '
        'frm_cad_produto_import_imposto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 478)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dbg_itens)
        Me.Controls.Add(Me.bt_carregar)
        Me.Controls.Add(Me.bt_procurar)
        Me.Controls.Add(Me.txt_arquivo)
        Me.Name = "frm_cad_produto_import_imposto"
        Me.Text = "frm_cad_produto_import_imposto"
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents dbg_itens As DataGridView
    Friend WithEvents bt_carregar As Button
    Friend WithEvents bt_procurar As Button
    Friend WithEvents txt_arquivo As TextBox
End Class
