<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mensagem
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.bt_fechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.White
        Me.lbl_mensagem.Location = New System.Drawing.Point(0, 17)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(785, 44)
        Me.lbl_mensagem.TabIndex = 0
        Me.lbl_mensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_fechar
        '
        Me.bt_fechar.BackColor = System.Drawing.Color.Red
        Me.bt_fechar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_fechar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar.ForeColor = System.Drawing.Color.White
        Me.bt_fechar.Image = My.Resources.Resources.nbtsair1
        Me.bt_fechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_fechar.Location = New System.Drawing.Point(637, 88)
        Me.bt_fechar.Name = "bt_fechar"
        Me.bt_fechar.Size = New System.Drawing.Size(135, 45)
        Me.bt_fechar.TabIndex = 1
        Me.bt_fechar.Text = "Fechar"
        Me.bt_fechar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_fechar.UseVisualStyleBackColor = False
        '
        'frm_mensagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(784, 145)
        Me.Controls.Add(Me.bt_fechar)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_mensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mensagem"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_mensagem As System.Windows.Forms.Label
    Friend WithEvents bt_fechar As System.Windows.Forms.Button
End Class
