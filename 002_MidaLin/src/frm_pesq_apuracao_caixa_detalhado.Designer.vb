<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_apuracao_caixa_detalhado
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.lbl_id_caixa = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_grid_detalhado = New System.Windows.Forms.DataGridView()
        Me.Referencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDesconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDinheiro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorCheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorCartaoDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorCartaoCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorTicket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorAPPD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorSangria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorGarcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorFiado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorTroco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoraAbertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoraFechamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_grid_detalhado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.lbl_id_caixa)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1327, 61)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(992, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Imprimir [F5]"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1134, 6)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 26
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'lbl_id_caixa
        '
        Me.lbl_id_caixa.AutoSize = True
        Me.lbl_id_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_id_caixa.ForeColor = System.Drawing.Color.Green
        Me.lbl_id_caixa.Location = New System.Drawing.Point(154, 13)
        Me.lbl_id_caixa.Name = "lbl_id_caixa"
        Me.lbl_id_caixa.Size = New System.Drawing.Size(188, 37)
        Me.lbl_id_caixa.TabIndex = 1
        Me.lbl_id_caixa.Text = "999999999"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Id Caixa"
        '
        'dbg_grid_detalhado
        '
        Me.dbg_grid_detalhado.BackgroundColor = System.Drawing.Color.White
        Me.dbg_grid_detalhado.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_grid_detalhado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_grid_detalhado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Referencia, Me.ValorTotal, Me.ValorDesconto, Me.ValorDinheiro, Me.ValorCheque, Me.ValorCartaoDebito, Me.ValorCartaoCredito, Me.ValorTicket, Me.ValorAPPD, Me.ValorSangria, Me.ValorEntrada, Me.ValorGarcom, Me.ValorEntrega, Me.ValorFiado, Me.ValorTroco, Me.HoraAbertura, Me.HoraFechamento, Me.Observacao})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_grid_detalhado.DefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_grid_detalhado.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dbg_grid_detalhado.Location = New System.Drawing.Point(3, 63)
        Me.dbg_grid_detalhado.Name = "dbg_grid_detalhado"
        Me.dbg_grid_detalhado.RowHeadersVisible = False
        Me.dbg_grid_detalhado.Size = New System.Drawing.Size(1273, 516)
        Me.dbg_grid_detalhado.TabIndex = 1
        '
        'Referencia
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Referencia.DefaultCellStyle = DataGridViewCellStyle2
        Me.Referencia.HeaderText = "Ref."
        Me.Referencia.Name = "Referencia"
        '
        'ValorTotal
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorTotal.DefaultCellStyle = DataGridViewCellStyle3
        Me.ValorTotal.HeaderText = "Vlr.Total"
        Me.ValorTotal.Name = "ValorTotal"
        Me.ValorTotal.Width = 85
        '
        'ValorDesconto
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorDesconto.DefaultCellStyle = DataGridViewCellStyle4
        Me.ValorDesconto.HeaderText = "Vlr.Desc."
        Me.ValorDesconto.Name = "ValorDesconto"
        Me.ValorDesconto.Width = 65
        '
        'ValorDinheiro
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorDinheiro.DefaultCellStyle = DataGridViewCellStyle5
        Me.ValorDinheiro.HeaderText = "Vlr.Dinheiro"
        Me.ValorDinheiro.Name = "ValorDinheiro"
        Me.ValorDinheiro.Width = 65
        '
        'ValorCheque
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorCheque.DefaultCellStyle = DataGridViewCellStyle6
        Me.ValorCheque.HeaderText = "Vlr.PIX"
        Me.ValorCheque.Name = "ValorCheque"
        Me.ValorCheque.Width = 65
        '
        'ValorCartaoDebito
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorCartaoDebito.DefaultCellStyle = DataGridViewCellStyle7
        Me.ValorCartaoDebito.HeaderText = "Vlr.C.Deb."
        Me.ValorCartaoDebito.Name = "ValorCartaoDebito"
        Me.ValorCartaoDebito.Width = 65
        '
        'ValorCartaoCredito
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorCartaoCredito.DefaultCellStyle = DataGridViewCellStyle8
        Me.ValorCartaoCredito.HeaderText = "Vlr.C.Cred."
        Me.ValorCartaoCredito.Name = "ValorCartaoCredito"
        Me.ValorCartaoCredito.Width = 65
        '
        'ValorTicket
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorTicket.DefaultCellStyle = DataGridViewCellStyle9
        Me.ValorTicket.HeaderText = "Vlr.Ticket"
        Me.ValorTicket.Name = "ValorTicket"
        Me.ValorTicket.Width = 65
        '
        'ValorAPPD
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.ValorAPPD.DefaultCellStyle = DataGridViewCellStyle10
        Me.ValorAPPD.HeaderText = "Vlr.APPD"
        Me.ValorAPPD.Name = "ValorAPPD"
        Me.ValorAPPD.Width = 65
        '
        'ValorSangria
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorSangria.DefaultCellStyle = DataGridViewCellStyle11
        Me.ValorSangria.HeaderText = "Vlr.Sangria"
        Me.ValorSangria.Name = "ValorSangria"
        Me.ValorSangria.Width = 65
        '
        'ValorEntrada
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorEntrada.DefaultCellStyle = DataGridViewCellStyle12
        Me.ValorEntrada.HeaderText = "Vlr.Ent."
        Me.ValorEntrada.Name = "ValorEntrada"
        Me.ValorEntrada.Width = 65
        '
        'ValorGarcom
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorGarcom.DefaultCellStyle = DataGridViewCellStyle13
        Me.ValorGarcom.HeaderText = "Tx.Serviço"
        Me.ValorGarcom.Name = "ValorGarcom"
        Me.ValorGarcom.Width = 65
        '
        'ValorEntrega
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorEntrega.DefaultCellStyle = DataGridViewCellStyle14
        Me.ValorEntrega.HeaderText = "Vlr.Entrega"
        Me.ValorEntrega.Name = "ValorEntrega"
        Me.ValorEntrega.Width = 65
        '
        'ValorFiado
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorFiado.DefaultCellStyle = DataGridViewCellStyle15
        Me.ValorFiado.HeaderText = "Vlr.Fiado"
        Me.ValorFiado.Name = "ValorFiado"
        Me.ValorFiado.Width = 65
        '
        'ValorTroco
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Navy
        Me.ValorTroco.DefaultCellStyle = DataGridViewCellStyle16
        Me.ValorTroco.HeaderText = "Vlr.Troco"
        Me.ValorTroco.Name = "ValorTroco"
        Me.ValorTroco.Width = 65
        '
        'HoraAbertura
        '
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HoraAbertura.DefaultCellStyle = DataGridViewCellStyle17
        Me.HoraAbertura.HeaderText = "H.Abert."
        Me.HoraAbertura.Name = "HoraAbertura"
        Me.HoraAbertura.Width = 65
        '
        'HoraFechamento
        '
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HoraFechamento.DefaultCellStyle = DataGridViewCellStyle18
        Me.HoraFechamento.HeaderText = "H.Fech."
        Me.HoraFechamento.Name = "HoraFechamento"
        Me.HoraFechamento.Width = 65
        '
        'Observacao
        '
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Red
        Me.Observacao.DefaultCellStyle = DataGridViewCellStyle19
        Me.Observacao.HeaderText = "Observacao"
        Me.Observacao.Name = "Observacao"
        Me.Observacao.Width = 140
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.dbg_grid_detalhado)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1361, 587)
        Me.Panel3.TabIndex = 3
        '
        'frm_pesq_apuracao_caixa_detalhado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1283, 598)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_pesq_apuracao_caixa_detalhado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa detalhada do caixa."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_grid_detalhado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbl_id_caixa As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents dbg_grid_detalhado As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Referencia As DataGridViewTextBoxColumn
    Friend WithEvents ValorTotal As DataGridViewTextBoxColumn
    Friend WithEvents ValorDesconto As DataGridViewTextBoxColumn
    Friend WithEvents ValorDinheiro As DataGridViewTextBoxColumn
    Friend WithEvents ValorCheque As DataGridViewTextBoxColumn
    Friend WithEvents ValorCartaoDebito As DataGridViewTextBoxColumn
    Friend WithEvents ValorCartaoCredito As DataGridViewTextBoxColumn
    Friend WithEvents ValorTicket As DataGridViewTextBoxColumn
    Friend WithEvents ValorAPPD As DataGridViewTextBoxColumn
    Friend WithEvents ValorSangria As DataGridViewTextBoxColumn
    Friend WithEvents ValorEntrada As DataGridViewTextBoxColumn
    Friend WithEvents ValorGarcom As DataGridViewTextBoxColumn
    Friend WithEvents ValorEntrega As DataGridViewTextBoxColumn
    Friend WithEvents ValorFiado As DataGridViewTextBoxColumn
    Friend WithEvents ValorTroco As DataGridViewTextBoxColumn
    Friend WithEvents HoraAbertura As DataGridViewTextBoxColumn
    Friend WithEvents HoraFechamento As DataGridViewTextBoxColumn
    Friend WithEvents Observacao As DataGridViewTextBoxColumn
End Class
