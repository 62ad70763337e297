<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_cupom_sat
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

    'Exigência do Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bt_consultar_SAT = New System.Windows.Forms.Button()
        Me.txt_consulta = New System.Windows.Forms.TextBox()
        Me.bt_consultar_status_operacional = New System.Windows.Forms.Button()
        Me.bt_extrair_logs = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.bt_consultar_numero_sessao = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.lstAnexos = New System.Windows.Forms.ListBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'bt_consultar_SAT
        '
        Me.bt_consultar_SAT.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_consultar_SAT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_consultar_SAT.Location = New System.Drawing.Point(12, 43)
        Me.bt_consultar_SAT.Name = "bt_consultar_SAT"
        Me.bt_consultar_SAT.Size = New System.Drawing.Size(193, 55)
        Me.bt_consultar_SAT.TabIndex = 0
        Me.bt_consultar_SAT.Text = "Consultar S@T"
        Me.bt_consultar_SAT.UseVisualStyleBackColor = True
        '
        'txt_consulta
        '
        Me.txt_consulta.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_consulta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_consulta.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_consulta.ForeColor = System.Drawing.Color.White
        Me.txt_consulta.Location = New System.Drawing.Point(12, 8)
        Me.txt_consulta.Name = "txt_consulta"
        Me.txt_consulta.Size = New System.Drawing.Size(392, 29)
        Me.txt_consulta.TabIndex = 1
        '
        'bt_consultar_status_operacional
        '
        Me.bt_consultar_status_operacional.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_consultar_status_operacional.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_consultar_status_operacional.Location = New System.Drawing.Point(211, 43)
        Me.bt_consultar_status_operacional.Name = "bt_consultar_status_operacional"
        Me.bt_consultar_status_operacional.Size = New System.Drawing.Size(193, 55)
        Me.bt_consultar_status_operacional.TabIndex = 2
        Me.bt_consultar_status_operacional.Text = "Consultar Status Operacional"
        Me.bt_consultar_status_operacional.UseVisualStyleBackColor = True
        '
        'bt_extrair_logs
        '
        Me.bt_extrair_logs.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_extrair_logs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_extrair_logs.Location = New System.Drawing.Point(12, 165)
        Me.bt_extrair_logs.Name = "bt_extrair_logs"
        Me.bt_extrair_logs.Size = New System.Drawing.Size(193, 55)
        Me.bt_extrair_logs.TabIndex = 3
        Me.bt_extrair_logs.Text = "Extrair Logs"
        Me.bt_extrair_logs.UseVisualStyleBackColor = True
        '
        'bt_cancelar
        '
        Me.bt_cancelar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_cancelar.Location = New System.Drawing.Point(12, 104)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(193, 55)
        Me.bt_cancelar.TabIndex = 4
        Me.bt_cancelar.Text = "Cancelar S@T"
        Me.bt_cancelar.UseVisualStyleBackColor = True
        '
        'bt_consultar_numero_sessao
        '
        Me.bt_consultar_numero_sessao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_consultar_numero_sessao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_consultar_numero_sessao.Location = New System.Drawing.Point(12, 226)
        Me.bt_consultar_numero_sessao.Name = "bt_consultar_numero_sessao"
        Me.bt_consultar_numero_sessao.Size = New System.Drawing.Size(193, 55)
        Me.bt_consultar_numero_sessao.TabIndex = 5
        Me.bt_consultar_numero_sessao.Text = "Consultar Numero de Sessão"
        Me.bt_consultar_numero_sessao.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Image = My.Resources.Resources.nbtsair
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(12, 287)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(392, 63)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "SaiR"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(211, 165)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(193, 55)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Reimprimir Cupom"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(211, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(193, 55)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Abrir pasta XML"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(764, 186)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(193, 55)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Enviar para contabilidade"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'lstAnexos
        '
        Me.lstAnexos.FormattingEnabled = True
        Me.lstAnexos.Location = New System.Drawing.Point(410, 8)
        Me.lstAnexos.Name = "lstAnexos"
        Me.lstAnexos.Size = New System.Drawing.Size(528, 342)
        Me.lstAnexos.TabIndex = 10
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(211, 226)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(193, 55)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "Enviar Arquivos Contabilidade"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'frm_cad_cupom_sat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(950, 361)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.lstAnexos)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_consultar_numero_sessao)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.bt_extrair_logs)
        Me.Controls.Add(Me.bt_consultar_status_operacional)
        Me.Controls.Add(Me.txt_consulta)
        Me.Controls.Add(Me.bt_consultar_SAT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_cad_cupom_sat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "S@T"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_consultar_SAT As Button
    Friend WithEvents txt_consulta As TextBox
    Friend WithEvents bt_consultar_status_operacional As Button
    Friend WithEvents bt_extrair_logs As Button
    Friend WithEvents bt_cancelar As Button
    Friend WithEvents bt_consultar_numero_sessao As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents ofd As OpenFileDialog
    Friend WithEvents lstAnexos As ListBox
    Friend WithEvents Button5 As Button

End Class
