<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_NFCe_Inutilização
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
        Me.bt_sair_cancelamento = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.txt_canc_cpf_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_motivo_nf = New System.Windows.Forms.TextBox()
        Me.txt_numero_final = New System.Windows.Forms.TextBox()
        Me.txt_numero_inicial = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'bt_sair_cancelamento
        '
        Me.bt_sair_cancelamento.BackColor = System.Drawing.Color.White
        Me.bt_sair_cancelamento.FlatAppearance.BorderSize = 0
        Me.bt_sair_cancelamento.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair_cancelamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair_cancelamento.Image = My.Resources.Resources.nbtsair
        Me.bt_sair_cancelamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair_cancelamento.Location = New System.Drawing.Point(378, 130)
        Me.bt_sair_cancelamento.Name = "bt_sair_cancelamento"
        Me.bt_sair_cancelamento.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair_cancelamento.TabIndex = 35
        Me.bt_sair_cancelamento.Text = "Sair"
        Me.bt_sair_cancelamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair_cancelamento.UseVisualStyleBackColor = False
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatAppearance.BorderSize = 0
        Me.bt_cancelar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_cancelar.Image = My.Resources.Resources.nbtmenos
        Me.bt_cancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cancelar.Location = New System.Drawing.Point(237, 130)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(138, 50)
        Me.bt_cancelar.TabIndex = 34
        Me.bt_cancelar.Text = "Inutilizar"
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.UseVisualStyleBackColor = False
        '
        'txt_canc_cpf_nf
        '
        Me.txt_canc_cpf_nf.Location = New System.Drawing.Point(45, 179)
        Me.txt_canc_cpf_nf.Name = "txt_canc_cpf_nf"
        Me.txt_canc_cpf_nf.Size = New System.Drawing.Size(60, 20)
        Me.txt_canc_cpf_nf.TabIndex = 33
        Me.txt_canc_cpf_nf.Visible = False
        '
        'txt_canc_motivo_nf
        '
        Me.txt_canc_motivo_nf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_canc_motivo_nf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_canc_motivo_nf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_canc_motivo_nf.Location = New System.Drawing.Point(97, 96)
        Me.txt_canc_motivo_nf.Name = "txt_canc_motivo_nf"
        Me.txt_canc_motivo_nf.Size = New System.Drawing.Size(411, 21)
        Me.txt_canc_motivo_nf.TabIndex = 32
        '
        'txt_numero_final
        '
        Me.txt_numero_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_final.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_final.Location = New System.Drawing.Point(97, 69)
        Me.txt_numero_final.Name = "txt_numero_final"
        Me.txt_numero_final.Size = New System.Drawing.Size(149, 21)
        Me.txt_numero_final.TabIndex = 31
        '
        'txt_numero_inicial
        '
        Me.txt_numero_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_inicial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_inicial.Location = New System.Drawing.Point(97, 42)
        Me.txt_numero_inicial.Name = "txt_numero_inicial"
        Me.txt_numero_inicial.Size = New System.Drawing.Size(149, 21)
        Me.txt_numero_inicial.TabIndex = 30
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(48, 99)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(45, 14)
        Me.Label86.TabIndex = 29
        Me.Label86.Text = "Motivo"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(10, 73)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(83, 14)
        Me.Label85.TabIndex = 28
        Me.Label85.Text = "Numero Final"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(5, 45)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(90, 14)
        Me.Label84.TabIndex = 27
        Me.Label84.Text = "Numero Inicial"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label82.Location = New System.Drawing.Point(5, 8)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(169, 24)
        Me.Label82.TabIndex = 26
        Me.Label82.Text = "Inutilizar NFC-e"
        '
        'frm_cad_NFCe_Inutilização
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(524, 187)
        Me.Controls.Add(Me.bt_sair_cancelamento)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.txt_canc_cpf_nf)
        Me.Controls.Add(Me.txt_canc_motivo_nf)
        Me.Controls.Add(Me.txt_numero_final)
        Me.Controls.Add(Me.txt_numero_inicial)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label82)
        Me.Name = "frm_cad_NFCe_Inutilização"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inutilização de Nota"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_sair_cancelamento As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents txt_canc_cpf_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_canc_motivo_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_numero_final As System.Windows.Forms.TextBox
    Friend WithEvents txt_numero_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
End Class
