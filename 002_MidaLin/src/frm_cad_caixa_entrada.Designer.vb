<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_caixa_entrada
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
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chk_lancar_como_despesa = New System.Windows.Forms.CheckBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.txt_valor_sangria = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_motivo_sangria = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Gray
        Me.Label25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(206, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(157, 48)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "Entrada"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_lancar_como_despesa
        '
        Me.chk_lancar_como_despesa.AutoSize = True
        Me.chk_lancar_como_despesa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_lancar_como_despesa.ForeColor = System.Drawing.Color.White
        Me.chk_lancar_como_despesa.Location = New System.Drawing.Point(262, 160)
        Me.chk_lancar_como_despesa.Name = "chk_lancar_como_despesa"
        Me.chk_lancar_como_despesa.Size = New System.Drawing.Size(175, 19)
        Me.chk_lancar_como_despesa.TabIndex = 2
        Me.chk_lancar_como_despesa.Text = "Lançar como despesa?"
        Me.chk_lancar_como_despesa.UseVisualStyleBackColor = True
        Me.chk_lancar_como_despesa.Visible = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.Gray
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(19, 74)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.Gray
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(19, 21)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 3
        Me.bt_salvar.Text = "Salvar"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'txt_valor_sangria
        '
        Me.txt_valor_sangria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_sangria.Location = New System.Drawing.Point(263, 85)
        Me.txt_valor_sangria.Name = "txt_valor_sangria"
        Me.txt_valor_sangria.Size = New System.Drawing.Size(100, 26)
        Me.txt_valor_sangria.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(198, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 18)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Motivo"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(209, 87)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 18)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "Valor"
        '
        'txt_motivo_sangria
        '
        Me.txt_motivo_sangria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_motivo_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_motivo_sangria.Location = New System.Drawing.Point(264, 119)
        Me.txt_motivo_sangria.Name = "txt_motivo_sangria"
        Me.txt_motivo_sangria.Size = New System.Drawing.Size(379, 26)
        Me.txt_motivo_sangria.TabIndex = 1
        '
        'frm_cad_caixa_entrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(655, 199)
        Me.Controls.Add(Me.txt_motivo_sangria)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.chk_lancar_como_despesa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.txt_valor_sangria)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Name = "frm_cad_caixa_entrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada de valores"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label25 As Label
    Friend WithEvents chk_lancar_como_despesa As CheckBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_salvar As Button
    Friend WithEvents txt_valor_sangria As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txt_motivo_sangria As TextBox
End Class
