<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_controle_entrega_impressao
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb_impressora_caixa = New System.Windows.Forms.ComboBox()
        Me.chk_incluir_produto = New System.Windows.Forms.CheckBox()
        Me.dt_data = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.opt_retirada = New System.Windows.Forms.RadioButton()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.opt_entrega = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmb_impressora_caixa)
        Me.Panel1.Controls.Add(Me.chk_incluir_produto)
        Me.Panel1.Controls.Add(Me.dt_data)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.opt_retirada)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.opt_entrega)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 363)
        Me.Panel1.TabIndex = 0
        '
        'cmb_impressora_caixa
        '
        Me.cmb_impressora_caixa.FormattingEnabled = True
        Me.cmb_impressora_caixa.Location = New System.Drawing.Point(211, 166)
        Me.cmb_impressora_caixa.Name = "cmb_impressora_caixa"
        Me.cmb_impressora_caixa.Size = New System.Drawing.Size(110, 21)
        Me.cmb_impressora_caixa.TabIndex = 1
        Me.cmb_impressora_caixa.Visible = False
        '
        'chk_incluir_produto
        '
        Me.chk_incluir_produto.AutoSize = True
        Me.chk_incluir_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_incluir_produto.Location = New System.Drawing.Point(132, 214)
        Me.chk_incluir_produto.Name = "chk_incluir_produto"
        Me.chk_incluir_produto.Size = New System.Drawing.Size(130, 19)
        Me.chk_incluir_produto.TabIndex = 38
        Me.chk_incluir_produto.Text = "Incluir Produto?"
        Me.chk_incluir_produto.UseVisualStyleBackColor = True
        '
        'dt_data
        '
        Me.dt_data.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data.Location = New System.Drawing.Point(211, 138)
        Me.dt_data.Name = "dt_data"
        Me.dt_data.Size = New System.Drawing.Size(110, 23)
        Me.dt_data.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(129, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = Global.MidaLin.My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(78, 276)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Imprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Romaneio"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'opt_retirada
        '
        Me.opt_retirada.AutoSize = True
        Me.opt_retirada.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_retirada.Location = New System.Drawing.Point(261, 50)
        Me.opt_retirada.Name = "opt_retirada"
        Me.opt_retirada.Size = New System.Drawing.Size(113, 19)
        Me.opt_retirada.TabIndex = 1
        Me.opt_retirada.TabStop = True
        Me.opt_retirada.Text = "Pela Retirada"
        Me.opt_retirada.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = Global.MidaLin.My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(221, 276)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 36
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'opt_entrega
        '
        Me.opt_entrega.AutoSize = True
        Me.opt_entrega.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_entrega.Location = New System.Drawing.Point(76, 50)
        Me.opt_entrega.Name = "opt_entrega"
        Me.opt_entrega.Size = New System.Drawing.Size(109, 19)
        Me.opt_entrega.TabIndex = 0
        Me.opt_entrega.TabStop = True
        Me.opt_entrega.Text = "Pela Entrega"
        Me.opt_entrega.UseVisualStyleBackColor = True
        '
        'frm_cad_controle_entrega_impressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(465, 388)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_cad_controle_entrega_impressao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impressão de Romaneio"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents opt_retirada As RadioButton
    Friend WithEvents opt_entrega As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data As DateTimePicker
    Friend WithEvents Button1 As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents cmb_impressora_caixa As ComboBox
    Friend WithEvents chk_incluir_produto As CheckBox
End Class
