<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_NFCe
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
        Me.txtdanfe = New System.Windows.Forms.TextBox()
        Me.lstanexos = New System.Windows.Forms.ListBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtdanfe
        '
        Me.txtdanfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdanfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdanfe.Location = New System.Drawing.Point(12, 12)
        Me.txtdanfe.Name = "txtdanfe"
        Me.txtdanfe.Size = New System.Drawing.Size(560, 22)
        Me.txtdanfe.TabIndex = 0
        '
        'lstanexos
        '
        Me.lstanexos.FormattingEnabled = True
        Me.lstanexos.Location = New System.Drawing.Point(12, 120)
        Me.lstanexos.Name = "lstanexos"
        Me.lstanexos.Size = New System.Drawing.Size(560, 121)
        Me.lstanexos.TabIndex = 8
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(12, 44)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(132, 30)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "Emitir NFC-e"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(154, 44)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(132, 30)
        Me.Button12.TabIndex = 2
        Me.Button12.Text = "Consultar recibo"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(296, 44)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(132, 30)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Cancelamento"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(438, 44)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(134, 30)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Inutilização"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(12, 80)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(132, 30)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "Abrir pasta"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(154, 80)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(132, 30)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "Enviar ao contador"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.nbtsair
        Me.Button7.Location = New System.Drawing.Point(438, 80)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(134, 30)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "Sair"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = True
        '
        'frm_cad_NFCe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 253)
        Me.Controls.Add(Me.txtdanfe)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.lstanexos)
        Me.Name = "frm_cad_NFCe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NFC-e"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
End Class
