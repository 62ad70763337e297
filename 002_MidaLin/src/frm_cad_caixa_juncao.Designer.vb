<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_caixa_juncao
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
        Me.Bt_Sair_Juncao = New System.Windows.Forms.Button()
        Me.BT_Juntar_Mesa = New System.Windows.Forms.Button()
        Me.txt_mesa_destino = New System.Windows.Forms.TextBox()
        Me.txt_mesa_origem = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Bt_Sair_Juncao
        '
        Me.Bt_Sair_Juncao.BackColor = System.Drawing.Color.White
        Me.Bt_Sair_Juncao.FlatAppearance.BorderSize = 0
        Me.Bt_Sair_Juncao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Sair_Juncao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Bt_Sair_Juncao.Image = My.Resources.Resources.nbtsair
        Me.Bt_Sair_Juncao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Sair_Juncao.Location = New System.Drawing.Point(12, 65)
        Me.Bt_Sair_Juncao.Name = "Bt_Sair_Juncao"
        Me.Bt_Sair_Juncao.Size = New System.Drawing.Size(138, 50)
        Me.Bt_Sair_Juncao.TabIndex = 3
        Me.Bt_Sair_Juncao.Text = "Sai&R [Esc]"
        Me.Bt_Sair_Juncao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Sair_Juncao.UseVisualStyleBackColor = False
        '
        'BT_Juntar_Mesa
        '
        Me.BT_Juntar_Mesa.BackColor = System.Drawing.Color.White
        Me.BT_Juntar_Mesa.FlatAppearance.BorderSize = 0
        Me.BT_Juntar_Mesa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Juntar_Mesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT_Juntar_Mesa.Image = My.Resources.Resources.bt_unir_mesa
        Me.BT_Juntar_Mesa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT_Juntar_Mesa.Location = New System.Drawing.Point(12, 10)
        Me.BT_Juntar_Mesa.Name = "BT_Juntar_Mesa"
        Me.BT_Juntar_Mesa.Size = New System.Drawing.Size(138, 50)
        Me.BT_Juntar_Mesa.TabIndex = 2
        Me.BT_Juntar_Mesa.Text = "Juntar"
        Me.BT_Juntar_Mesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BT_Juntar_Mesa.UseVisualStyleBackColor = False
        '
        'txt_mesa_destino
        '
        Me.txt_mesa_destino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mesa_destino.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_destino.Location = New System.Drawing.Point(653, 79)
        Me.txt_mesa_destino.Name = "txt_mesa_destino"
        Me.txt_mesa_destino.Size = New System.Drawing.Size(100, 29)
        Me.txt_mesa_destino.TabIndex = 1
        '
        'txt_mesa_origem
        '
        Me.txt_mesa_origem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mesa_origem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_origem.Location = New System.Drawing.Point(332, 79)
        Me.txt_mesa_origem.Name = "txt_mesa_origem"
        Me.txt_mesa_origem.Size = New System.Drawing.Size(100, 29)
        Me.txt_mesa_origem.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(498, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(151, 22)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Indo para mesa"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(174, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 22)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Saindo da mesa"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(165, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(594, 40)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Junção ou Transferência de mesa"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(438, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 22)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = ">>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(460, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 22)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = ">>"
        '
        'frm_cad_caixa_juncao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 125)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bt_Sair_Juncao)
        Me.Controls.Add(Me.BT_Juntar_Mesa)
        Me.Controls.Add(Me.txt_mesa_destino)
        Me.Controls.Add(Me.txt_mesa_origem)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.Name = "frm_cad_caixa_juncao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Junção de mesa ou comanda"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bt_Sair_Juncao As Button
    Friend WithEvents BT_Juntar_Mesa As Button
    Friend WithEvents txt_mesa_destino As TextBox
    Friend WithEvents txt_mesa_origem As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
