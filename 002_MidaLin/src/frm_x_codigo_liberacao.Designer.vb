<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_x_codigo_liberacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_x_codigo_liberacao))
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_chave_verificacao = New System.Windows.Forms.TextBox()
        Me.bt_validar = New System.Windows.Forms.Button()
        Me.bt_fechar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.Location = New System.Drawing.Point(10, 25)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(581, 195)
        Me.lbl_mensagem.TabIndex = 0
        Me.lbl_mensagem.Text = resources.GetString("lbl_mensagem.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(18, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Chave de Liberação"
        '
        'txt_chave_verificacao
        '
        Me.txt_chave_verificacao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave_verificacao.Location = New System.Drawing.Point(294, 18)
        Me.txt_chave_verificacao.Name = "txt_chave_verificacao"
        Me.txt_chave_verificacao.Size = New System.Drawing.Size(228, 48)
        Me.txt_chave_verificacao.TabIndex = 2
        '
        'bt_validar
        '
        Me.bt_validar.BackColor = System.Drawing.Color.Green
        Me.bt_validar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_validar.ForeColor = System.Drawing.Color.White
        Me.bt_validar.Image = My.Resources.Resources.bt_confirma
        Me.bt_validar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_validar.Location = New System.Drawing.Point(528, 16)
        Me.bt_validar.Name = "bt_validar"
        Me.bt_validar.Size = New System.Drawing.Size(174, 53)
        Me.bt_validar.TabIndex = 3
        Me.bt_validar.Text = "Validar"
        Me.bt_validar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_validar.UseVisualStyleBackColor = False
        '
        'bt_fechar
        '
        Me.bt_fechar.BackColor = System.Drawing.Color.Red
        Me.bt_fechar.FlatAppearance.BorderSize = 0
        Me.bt_fechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar.ForeColor = System.Drawing.Color.White
        Me.bt_fechar.Image = My.Resources.Resources.nbtsair
        Me.bt_fechar.Location = New System.Drawing.Point(708, 17)
        Me.bt_fechar.Name = "bt_fechar"
        Me.bt_fechar.Size = New System.Drawing.Size(76, 52)
        Me.bt_fechar.TabIndex = 4
        Me.bt_fechar.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.cadeado
        Me.PictureBox1.Location = New System.Drawing.Point(584, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(182, 169)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Controls.Add(Me.txt_chave_verificacao)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.bt_fechar)
        Me.Panel1.Controls.Add(Me.bt_validar)
        Me.Panel1.Location = New System.Drawing.Point(-6, 229)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 82)
        Me.Panel1.TabIndex = 6
        '
        'frm_x_codigo_liberacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(785, 311)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_x_codigo_liberacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_mensagem As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_chave_verificacao As TextBox
    Friend WithEvents bt_validar As Button
    Friend WithEvents bt_fechar As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
End Class
