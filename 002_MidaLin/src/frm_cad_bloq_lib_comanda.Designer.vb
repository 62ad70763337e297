<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_bloq_lib_comanda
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_cod_comanda = New System.Windows.Forms.TextBox()
        Me.Bt_Liberar = New System.Windows.Forms.Button()
        Me.Bt_Bloquear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bloqueio e liberação de comandas do dia."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(108, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Número da Comanda"
        '
        'txt_cod_comanda
        '
        Me.txt_cod_comanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_comanda.Location = New System.Drawing.Point(112, 117)
        Me.txt_cod_comanda.Multiline = True
        Me.txt_cod_comanda.Name = "txt_cod_comanda"
        Me.txt_cod_comanda.Size = New System.Drawing.Size(164, 52)
        Me.txt_cod_comanda.TabIndex = 2
        Me.txt_cod_comanda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bt_Liberar
        '
        Me.Bt_Liberar.BackColor = System.Drawing.Color.Green
        Me.Bt_Liberar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Liberar.ForeColor = System.Drawing.Color.White
        Me.Bt_Liberar.Image = Global.MidaLin.My.Resources.Resources.nbtdesbloqueado
        Me.Bt_Liberar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Liberar.Location = New System.Drawing.Point(28, 204)
        Me.Bt_Liberar.Name = "Bt_Liberar"
        Me.Bt_Liberar.Size = New System.Drawing.Size(164, 59)
        Me.Bt_Liberar.TabIndex = 3
        Me.Bt_Liberar.Text = "Liberar"
        Me.Bt_Liberar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_Liberar.UseVisualStyleBackColor = False
        '
        'Bt_Bloquear
        '
        Me.Bt_Bloquear.BackColor = System.Drawing.Color.Red
        Me.Bt_Bloquear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Bloquear.ForeColor = System.Drawing.Color.White
        Me.Bt_Bloquear.Image = Global.MidaLin.My.Resources.Resources.nbtbloqueado
        Me.Bt_Bloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Bloquear.Location = New System.Drawing.Point(198, 204)
        Me.Bt_Bloquear.Name = "Bt_Bloquear"
        Me.Bt_Bloquear.Size = New System.Drawing.Size(164, 59)
        Me.Bt_Bloquear.TabIndex = 4
        Me.Bt_Bloquear.Text = "Bloquear"
        Me.Bt_Bloquear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Bt_Bloquear.UseVisualStyleBackColor = False
        '
        'frm_cad_bloq_lib_comanda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(389, 302)
        Me.Controls.Add(Me.Bt_Bloquear)
        Me.Controls.Add(Me.Bt_Liberar)
        Me.Controls.Add(Me.txt_cod_comanda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_cad_bloq_lib_comanda"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_cod_comanda As TextBox
    Friend WithEvents Bt_Liberar As Button
    Friend WithEvents Bt_Bloquear As Button
End Class
