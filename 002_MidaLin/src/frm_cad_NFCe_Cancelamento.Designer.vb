<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_NFCe_Cancelamento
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
        Me.bt_sair_cancelamento = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.txt_canc_cpf_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_motivo_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_protocolo_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_chave_nf = New System.Windows.Forms.TextBox()
        Me.txt_canc_nr_nfe = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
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
        Me.bt_sair_cancelamento.Location = New System.Drawing.Point(367, 127)
        Me.bt_sair_cancelamento.Name = "bt_sair_cancelamento"
        Me.bt_sair_cancelamento.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair_cancelamento.TabIndex = 25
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
        Me.bt_cancelar.Image = My.Resources.Resources.nbtexcluir
        Me.bt_cancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cancelar.Location = New System.Drawing.Point(226, 127)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(138, 50)
        Me.bt_cancelar.TabIndex = 24
        Me.bt_cancelar.Text = "Cancelar"
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.UseVisualStyleBackColor = False
        '
        'txt_canc_cpf_nf
        '
        Me.txt_canc_cpf_nf.Location = New System.Drawing.Point(50, 178)
        Me.txt_canc_cpf_nf.Name = "txt_canc_cpf_nf"
        Me.txt_canc_cpf_nf.Size = New System.Drawing.Size(60, 20)
        Me.txt_canc_cpf_nf.TabIndex = 23
        Me.txt_canc_cpf_nf.Visible = False
        '
        'txt_canc_motivo_nf
        '
        Me.txt_canc_motivo_nf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_canc_motivo_nf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_canc_motivo_nf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_canc_motivo_nf.Location = New System.Drawing.Point(91, 95)
        Me.txt_canc_motivo_nf.Name = "txt_canc_motivo_nf"
        Me.txt_canc_motivo_nf.Size = New System.Drawing.Size(411, 21)
        Me.txt_canc_motivo_nf.TabIndex = 22
        '
        'txt_canc_protocolo_nf
        '
        Me.txt_canc_protocolo_nf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_canc_protocolo_nf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_canc_protocolo_nf.Location = New System.Drawing.Point(91, 68)
        Me.txt_canc_protocolo_nf.Name = "txt_canc_protocolo_nf"
        Me.txt_canc_protocolo_nf.Size = New System.Drawing.Size(411, 21)
        Me.txt_canc_protocolo_nf.TabIndex = 21
        '
        'txt_canc_chave_nf
        '
        Me.txt_canc_chave_nf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_canc_chave_nf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_canc_chave_nf.Location = New System.Drawing.Point(92, 41)
        Me.txt_canc_chave_nf.Name = "txt_canc_chave_nf"
        Me.txt_canc_chave_nf.Size = New System.Drawing.Size(410, 21)
        Me.txt_canc_chave_nf.TabIndex = 20
        '
        'txt_canc_nr_nfe
        '
        Me.txt_canc_nr_nfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_canc_nr_nfe.Location = New System.Drawing.Point(92, 229)
        Me.txt_canc_nr_nfe.Name = "txt_canc_nr_nfe"
        Me.txt_canc_nr_nfe.Size = New System.Drawing.Size(100, 20)
        Me.txt_canc_nr_nfe.TabIndex = 19
        Me.txt_canc_nr_nfe.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(14, 181)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(30, 13)
        Me.Label87.TabIndex = 18
        Me.Label87.Text = "CPF"
        Me.Label87.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(43, 98)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(45, 14)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = "Motivo"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(26, 71)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(62, 14)
        Me.Label85.TabIndex = 16
        Me.Label85.Text = "Protocolo"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(45, 44)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(44, 14)
        Me.Label84.TabIndex = 15
        Me.Label84.Text = "Chave"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(15, 232)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(70, 13)
        Me.Label83.TabIndex = 14
        Me.Label83.Text = "Número NF"
        Me.Label83.Visible = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label82.Location = New System.Drawing.Point(15, 12)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(380, 22)
        Me.Label82.TabIndex = 13
        Me.Label82.Text = "Cancelar/Inutilizar Nota Fiscal Eletrônica"
        '
        'frm_cad_NFCe_Cancelamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(514, 184)
        Me.Controls.Add(Me.bt_sair_cancelamento)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.txt_canc_cpf_nf)
        Me.Controls.Add(Me.txt_canc_motivo_nf)
        Me.Controls.Add(Me.txt_canc_protocolo_nf)
        Me.Controls.Add(Me.txt_canc_chave_nf)
        Me.Controls.Add(Me.txt_canc_nr_nfe)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label82)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_cad_NFCe_Cancelamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancelamento de NFCe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_sair_cancelamento As Button
    Friend WithEvents bt_cancelar As Button
    Friend WithEvents txt_canc_cpf_nf As TextBox
    Friend WithEvents txt_canc_motivo_nf As TextBox
    Friend WithEvents txt_canc_protocolo_nf As TextBox
    Friend WithEvents txt_canc_chave_nf As TextBox
    Friend WithEvents txt_canc_nr_nfe As TextBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label82 As Label
End Class
