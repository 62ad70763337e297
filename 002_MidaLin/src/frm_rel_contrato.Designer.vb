<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_contrato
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
        Me.lbl_contrato = New System.Windows.Forms.Label()
        Me.lbl_situacao = New System.Windows.Forms.Label()
        Me.bt_aceitar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_contrato
        '
        Me.lbl_contrato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_contrato.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_contrato.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_contrato.Location = New System.Drawing.Point(12, 15)
        Me.lbl_contrato.Name = "lbl_contrato"
        Me.lbl_contrato.Size = New System.Drawing.Size(428, 60)
        Me.lbl_contrato.TabIndex = 0
        Me.lbl_contrato.Text = "Clique aqui para ler o contrato de CESSÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de uso do software"
        Me.lbl_contrato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_situacao
        '
        Me.lbl_situacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_situacao.ForeColor = System.Drawing.Color.Green
        Me.lbl_situacao.Location = New System.Drawing.Point(12, 85)
        Me.lbl_situacao.Name = "lbl_situacao"
        Me.lbl_situacao.Size = New System.Drawing.Size(428, 30)
        Me.lbl_situacao.TabIndex = 1
        Me.lbl_situacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_aceitar
        '
        Me.bt_aceitar.BackColor = System.Drawing.Color.White
        Me.bt_aceitar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_aceitar.FlatAppearance.BorderSize = 0
        Me.bt_aceitar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceitar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_aceitar.Image = Global.MidaLin.My.Resources.Resources.bt_confirma
        Me.bt_aceitar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_aceitar.Location = New System.Drawing.Point(158, 125)
        Me.bt_aceitar.Name = "bt_aceitar"
        Me.bt_aceitar.Size = New System.Drawing.Size(138, 50)
        Me.bt_aceitar.TabIndex = 2
        Me.bt_aceitar.Text = "Li e aceito"
        Me.bt_aceitar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceitar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = Global.MidaLin.My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(302, 125)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_rel_contrato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(452, 187)
        Me.Controls.Add(Me.bt_aceitar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_situacao)
        Me.Controls.Add(Me.lbl_contrato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_rel_contrato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contrato de cessão de uso de software"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_contrato As System.Windows.Forms.Label
    Friend WithEvents lbl_situacao As System.Windows.Forms.Label
    Friend WithEvents bt_aceitar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
End Class
