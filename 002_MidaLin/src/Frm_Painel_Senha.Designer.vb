<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Painel_Senha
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
        Me.txt_senha = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_senha_1 = New System.Windows.Forms.TextBox()
        Me.txt_senha_2 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'txt_senha
        '
        Me.txt_senha.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.txt_senha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_senha.Font = New System.Drawing.Font("Microsoft Sans Serif", 300.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha.ForeColor = System.Drawing.Color.White
        Me.txt_senha.Location = New System.Drawing.Point(24, 25)
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.Size = New System.Drawing.Size(684, 453)
        Me.txt_senha.TabIndex = 0
        Me.txt_senha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(224, 437)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 73)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SENHA"
        '
        'txt_senha_1
        '
        Me.txt_senha_1.BackColor = System.Drawing.Color.White
        Me.txt_senha_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 150.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha_1.ForeColor = System.Drawing.Color.SteelBlue
        Me.txt_senha_1.Location = New System.Drawing.Point(728, 25)
        Me.txt_senha_1.Name = "txt_senha_1"
        Me.txt_senha_1.Size = New System.Drawing.Size(327, 234)
        Me.txt_senha_1.TabIndex = 2
        Me.txt_senha_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_senha_2
        '
        Me.txt_senha_2.BackColor = System.Drawing.Color.White
        Me.txt_senha_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 150.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha_2.ForeColor = System.Drawing.Color.SteelBlue
        Me.txt_senha_2.Location = New System.Drawing.Point(728, 270)
        Me.txt_senha_2.Name = "txt_senha_2"
        Me.txt_senha_2.Size = New System.Drawing.Size(327, 234)
        Me.txt_senha_2.TabIndex = 3
        Me.txt_senha_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.Location = New System.Drawing.Point(24, 477)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(684, 24)
        Me.Panel1.TabIndex = 4
        '
        'Frm_Painel_Senha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1074, 523)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_senha_2)
        Me.Controls.Add(Me.txt_senha_1)
        Me.Controls.Add(Me.txt_senha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "Frm_Painel_Senha"
        Me.Text = "Painel de senha"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_senha As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_senha_1 As TextBox
    Friend WithEvents txt_senha_2 As TextBox
    Friend WithEvents Panel1 As Panel
End Class
