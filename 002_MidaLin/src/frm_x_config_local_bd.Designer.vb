<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_x_config_local_bd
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.opt_servidor = New System.Windows.Forms.RadioButton()
        Me.opt_terminal = New System.Windows.Forms.RadioButton()
        Me.txt_ip_servidor = New System.Windows.Forms.TextBox()
        Me.lbl_ip_servidor = New System.Windows.Forms.Label()
        Me.bt_entrar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(675, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "INFORME A LOCALIZAÇÃO DO SERVIDOR"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(399, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Arquivo de localização de banco de dados não existe. Deseja criar?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'opt_servidor
        '
        Me.opt_servidor.AutoSize = True
        Me.opt_servidor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_servidor.Location = New System.Drawing.Point(25, 113)
        Me.opt_servidor.Name = "opt_servidor"
        Me.opt_servidor.Size = New System.Drawing.Size(72, 20)
        Me.opt_servidor.TabIndex = 2
        Me.opt_servidor.TabStop = True
        Me.opt_servidor.Text = "Servidor"
        Me.opt_servidor.UseVisualStyleBackColor = True
        '
        'opt_terminal
        '
        Me.opt_terminal.AutoSize = True
        Me.opt_terminal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_terminal.Location = New System.Drawing.Point(25, 152)
        Me.opt_terminal.Name = "opt_terminal"
        Me.opt_terminal.Size = New System.Drawing.Size(74, 20)
        Me.opt_terminal.TabIndex = 3
        Me.opt_terminal.TabStop = True
        Me.opt_terminal.Text = "Terminal"
        Me.opt_terminal.UseVisualStyleBackColor = True
        '
        'txt_ip_servidor
        '
        Me.txt_ip_servidor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ip_servidor.Location = New System.Drawing.Point(262, 151)
        Me.txt_ip_servidor.Name = "txt_ip_servidor"
        Me.txt_ip_servidor.Size = New System.Drawing.Size(159, 22)
        Me.txt_ip_servidor.TabIndex = 4
        '
        'lbl_ip_servidor
        '
        Me.lbl_ip_servidor.AutoSize = True
        Me.lbl_ip_servidor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ip_servidor.Location = New System.Drawing.Point(120, 154)
        Me.lbl_ip_servidor.Name = "lbl_ip_servidor"
        Me.lbl_ip_servidor.Size = New System.Drawing.Size(141, 16)
        Me.lbl_ip_servidor.TabIndex = 5
        Me.lbl_ip_servidor.Text = "Informe o Ip do servidor"
        '
        'bt_entrar
        '
        Me.bt_entrar.BackColor = System.Drawing.Color.White
        Me.bt_entrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_entrar.FlatAppearance.BorderSize = 0
        Me.bt_entrar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_entrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_entrar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_entrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_entrar.Location = New System.Drawing.Point(25, 201)
        Me.bt_entrar.Name = "bt_entrar"
        Me.bt_entrar.Size = New System.Drawing.Size(138, 50)
        Me.bt_entrar.TabIndex = 6
        Me.bt_entrar.Text = "Salvar"
        Me.bt_entrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_entrar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(169, 201)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 7
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_x_config_local_bd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(708, 272)
        Me.Controls.Add(Me.bt_entrar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_ip_servidor)
        Me.Controls.Add(Me.txt_ip_servidor)
        Me.Controls.Add(Me.opt_terminal)
        Me.Controls.Add(Me.opt_servidor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_x_config_local_bd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents opt_servidor As RadioButton
    Friend WithEvents opt_terminal As RadioButton
    Friend WithEvents txt_ip_servidor As TextBox
    Friend WithEvents lbl_ip_servidor As Label
    Friend WithEvents bt_entrar As Button
    Friend WithEvents bt_sair As Button
End Class
