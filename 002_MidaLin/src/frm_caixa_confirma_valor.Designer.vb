<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_caixa_confirma_valor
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
        Me.txt_valor_app_delivery = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_valor_assina = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_valor_ticket = New System.Windows.Forms.TextBox()
        Me.txt_valor_cartao_credito = New System.Windows.Forms.TextBox()
        Me.txt_valor_cartao_debito = New System.Windows.Forms.TextBox()
        Me.txt_valor_cheque = New System.Windows.Forms.TextBox()
        Me.txt_valor_dinheiro = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_valor_sangria = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_valor_entrada = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_fechar_caixa = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_valor_app_delivery
        '
        Me.txt_valor_app_delivery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_app_delivery.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_app_delivery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_app_delivery.Location = New System.Drawing.Point(139, 177)
        Me.txt_valor_app_delivery.Name = "txt_valor_app_delivery"
        Me.txt_valor_app_delivery.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_app_delivery.TabIndex = 35
        Me.txt_valor_app_delivery.Text = "0,00"
        Me.txt_valor_app_delivery.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(35, 181)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 17)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "App Delivery"
        '
        'txt_valor_assina
        '
        Me.txt_valor_assina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_assina.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_assina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_assina.Location = New System.Drawing.Point(139, 206)
        Me.txt_valor_assina.Name = "txt_valor_assina"
        Me.txt_valor_assina.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_assina.TabIndex = 36
        Me.txt_valor_assina.Text = "0,00"
        Me.txt_valor_assina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(79, 206)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 17)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Assina"
        '
        'txt_valor_ticket
        '
        Me.txt_valor_ticket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_ticket.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_ticket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_ticket.Location = New System.Drawing.Point(139, 148)
        Me.txt_valor_ticket.Name = "txt_valor_ticket"
        Me.txt_valor_ticket.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_ticket.TabIndex = 34
        Me.txt_valor_ticket.Text = "0,00"
        Me.txt_valor_ticket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cartao_credito
        '
        Me.txt_valor_cartao_credito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_cartao_credito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cartao_credito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cartao_credito.Location = New System.Drawing.Point(139, 119)
        Me.txt_valor_cartao_credito.Name = "txt_valor_cartao_credito"
        Me.txt_valor_cartao_credito.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_cartao_credito.TabIndex = 33
        Me.txt_valor_cartao_credito.Text = "0,00"
        Me.txt_valor_cartao_credito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cartao_debito
        '
        Me.txt_valor_cartao_debito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_cartao_debito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cartao_debito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cartao_debito.Location = New System.Drawing.Point(139, 90)
        Me.txt_valor_cartao_debito.Name = "txt_valor_cartao_debito"
        Me.txt_valor_cartao_debito.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_cartao_debito.TabIndex = 32
        Me.txt_valor_cartao_debito.Text = "0,00"
        Me.txt_valor_cartao_debito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cheque
        '
        Me.txt_valor_cheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_cheque.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cheque.Location = New System.Drawing.Point(139, 61)
        Me.txt_valor_cheque.Name = "txt_valor_cheque"
        Me.txt_valor_cheque.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_cheque.TabIndex = 31
        Me.txt_valor_cheque.Text = "0,00"
        Me.txt_valor_cheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_dinheiro
        '
        Me.txt_valor_dinheiro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_dinheiro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_dinheiro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_dinheiro.Location = New System.Drawing.Point(139, 32)
        Me.txt_valor_dinheiro.Name = "txt_valor_dinheiro"
        Me.txt_valor_dinheiro.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_dinheiro.TabIndex = 30
        Me.txt_valor_dinheiro.Text = "0,00"
        Me.txt_valor_dinheiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(82, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 17)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Ticket"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(21, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 17)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Cartão Crédito"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(28, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Cartão Débito"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(104, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 17)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "PIX"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(66, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Dinheiro"
        '
        'txt_valor_sangria
        '
        Me.txt_valor_sangria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_sangria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_sangria.Location = New System.Drawing.Point(139, 235)
        Me.txt_valor_sangria.Name = "txt_valor_sangria"
        Me.txt_valor_sangria.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_sangria.TabIndex = 37
        Me.txt_valor_sangria.Text = "0,00"
        Me.txt_valor_sangria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(71, 239)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Sangria"
        '
        'txt_valor_entrada
        '
        Me.txt_valor_entrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_entrada.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_entrada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_entrada.Location = New System.Drawing.Point(139, 264)
        Me.txt_valor_entrada.Name = "txt_valor_entrada"
        Me.txt_valor_entrada.Size = New System.Drawing.Size(100, 25)
        Me.txt_valor_entrada.TabIndex = 38
        Me.txt_valor_entrada.Text = "0,00"
        Me.txt_valor_entrada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(70, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Entrada"
        '
        'bt_fechar_caixa
        '
        Me.bt_fechar_caixa.BackColor = System.Drawing.Color.White
        Me.bt_fechar_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar_caixa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_fechar_caixa.Image = My.Resources.Resources.nbtsalvar
        Me.bt_fechar_caixa.Location = New System.Drawing.Point(26, 314)
        Me.bt_fechar_caixa.Name = "bt_fechar_caixa"
        Me.bt_fechar_caixa.Size = New System.Drawing.Size(213, 58)
        Me.bt_fechar_caixa.TabIndex = 39
        Me.bt_fechar_caixa.Text = "Fechar Caixa"
        Me.bt_fechar_caixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_fechar_caixa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_fechar_caixa.UseVisualStyleBackColor = False
        '
        'frm_caixa_confirma_valor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(266, 413)
        Me.Controls.Add(Me.txt_valor_entrada)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_valor_sangria)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_fechar_caixa)
        Me.Controls.Add(Me.txt_valor_app_delivery)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txt_valor_assina)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txt_valor_ticket)
        Me.Controls.Add(Me.txt_valor_cartao_credito)
        Me.Controls.Add(Me.txt_valor_cartao_debito)
        Me.Controls.Add(Me.txt_valor_cheque)
        Me.Controls.Add(Me.txt_valor_dinheiro)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_caixa_confirma_valor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirme os valores que estão no caixa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt_valor_app_delivery As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txt_valor_assina As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txt_valor_ticket As TextBox
    Friend WithEvents txt_valor_cartao_credito As TextBox
    Friend WithEvents txt_valor_cartao_debito As TextBox
    Friend WithEvents txt_valor_cheque As TextBox
    Friend WithEvents txt_valor_dinheiro As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents bt_fechar_caixa As Button
    Friend WithEvents txt_valor_sangria As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_valor_entrada As TextBox
    Friend WithEvents Label2 As Label
End Class
