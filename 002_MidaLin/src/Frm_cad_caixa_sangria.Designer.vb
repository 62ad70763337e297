<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_caixa_sangria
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
        Me.bt_adicionar_tipo_despesa = New System.Windows.Forms.Button()
        Me.cmb_motivo_sangria = New System.Windows.Forms.ComboBox()
        Me.txt_valor_sangria = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_outros = New System.Windows.Forms.RadioButton()
        Me.opt_funcionario = New System.Windows.Forms.RadioButton()
        Me.opt_fornecedor = New System.Windows.Forms.RadioButton()
        Me.opt_despesa = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout
        Me.SuspendLayout
        '
        'bt_adicionar_tipo_despesa
        '
        Me.bt_adicionar_tipo_despesa.BackColor = System.Drawing.Color.Gray
        Me.bt_adicionar_tipo_despesa.FlatAppearance.BorderSize = 0
        Me.bt_adicionar_tipo_despesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_adicionar_tipo_despesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_adicionar_tipo_despesa.ForeColor = System.Drawing.Color.White
        Me.bt_adicionar_tipo_despesa.Image = My.Resources.Resources.nbtmais
        Me.bt_adicionar_tipo_despesa.Location = New System.Drawing.Point(604, 291)
        Me.bt_adicionar_tipo_despesa.Name = "bt_adicionar_tipo_despesa"
        Me.bt_adicionar_tipo_despesa.Size = New System.Drawing.Size(39, 40)
        Me.bt_adicionar_tipo_despesa.TabIndex = 9
        Me.bt_adicionar_tipo_despesa.Text = "+"
        Me.bt_adicionar_tipo_despesa.UseVisualStyleBackColor = false
        '
        'cmb_motivo_sangria
        '
        Me.cmb_motivo_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_motivo_sangria.FormattingEnabled = true
        Me.cmb_motivo_sangria.Location = New System.Drawing.Point(200, 300)
        Me.cmb_motivo_sangria.Name = "cmb_motivo_sangria"
        Me.cmb_motivo_sangria.Size = New System.Drawing.Size(398, 26)
        Me.cmb_motivo_sangria.TabIndex = 6
        '
        'txt_valor_sangria
        '
        Me.txt_valor_sangria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_valor_sangria.Location = New System.Drawing.Point(256, 76)
        Me.txt_valor_sangria.Name = "txt_valor_sangria"
        Me.txt_valor_sangria.Size = New System.Drawing.Size(100, 26)
        Me.txt_valor_sangria.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(138, 303)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 18)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Conta"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(202, 78)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 18)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Valor"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Gray
        Me.Label25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(199, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(157, 48)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Sangria"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.Gray
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 65)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = false
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.Gray
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(12, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 7
        Me.bt_salvar.Text = "Salvar"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = false
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_outros)
        Me.GroupBox1.Controls.Add(Me.opt_funcionario)
        Me.GroupBox1.Controls.Add(Me.opt_fornecedor)
        Me.GroupBox1.Controls.Add(Me.opt_despesa)
        Me.GroupBox1.Location = New System.Drawing.Point(202, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 161)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        '
        'opt_outros
        '
        Me.opt_outros.AutoSize = true
        Me.opt_outros.ForeColor = System.Drawing.Color.White
        Me.opt_outros.Location = New System.Drawing.Point(43, 130)
        Me.opt_outros.Name = "opt_outros"
        Me.opt_outros.Size = New System.Drawing.Size(56, 17)
        Me.opt_outros.TabIndex = 5
        Me.opt_outros.Text = "Outros"
        Me.opt_outros.UseVisualStyleBackColor = true
        '
        'opt_funcionario
        '
        Me.opt_funcionario.AutoSize = true
        Me.opt_funcionario.ForeColor = System.Drawing.Color.White
        Me.opt_funcionario.Location = New System.Drawing.Point(44, 93)
        Me.opt_funcionario.Name = "opt_funcionario"
        Me.opt_funcionario.Size = New System.Drawing.Size(80, 17)
        Me.opt_funcionario.TabIndex = 4
        Me.opt_funcionario.Text = "Funcionário"
        Me.opt_funcionario.UseVisualStyleBackColor = true
        '
        'opt_fornecedor
        '
        Me.opt_fornecedor.AutoSize = true
        Me.opt_fornecedor.ForeColor = System.Drawing.Color.White
        Me.opt_fornecedor.Location = New System.Drawing.Point(44, 56)
        Me.opt_fornecedor.Name = "opt_fornecedor"
        Me.opt_fornecedor.Size = New System.Drawing.Size(79, 17)
        Me.opt_fornecedor.TabIndex = 3
        Me.opt_fornecedor.Text = "Fornecedor"
        Me.opt_fornecedor.UseVisualStyleBackColor = true
        '
        'opt_despesa
        '
        Me.opt_despesa.AutoSize = true
        Me.opt_despesa.Checked = true
        Me.opt_despesa.ForeColor = System.Drawing.Color.White
        Me.opt_despesa.Location = New System.Drawing.Point(44, 20)
        Me.opt_despesa.Name = "opt_despesa"
        Me.opt_despesa.Size = New System.Drawing.Size(67, 17)
        Me.opt_despesa.TabIndex = 2
        Me.opt_despesa.TabStop = true
        Me.opt_despesa.Text = "Despesa"
        Me.opt_despesa.UseVisualStyleBackColor = true
        '
        'frm_cad_caixa_sangria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(654, 344)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.bt_adicionar_tipo_despesa)
        Me.Controls.Add(Me.cmb_motivo_sangria)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.txt_valor_sangria)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Name = "frm_cad_caixa_sangria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sangria de caixa"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents bt_adicionar_tipo_despesa As Button
    Friend WithEvents cmb_motivo_sangria As ComboBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_salvar As Button
    Friend WithEvents txt_valor_sangria As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents opt_funcionario As RadioButton
    Friend WithEvents opt_fornecedor As RadioButton
    Friend WithEvents opt_despesa As RadioButton
    Friend WithEvents opt_outros As RadioButton
End Class
