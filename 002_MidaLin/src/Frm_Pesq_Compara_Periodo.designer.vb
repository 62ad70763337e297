<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_compara_periodo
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_total_p2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dbg_p2 = New System.Windows.Forms.DataGridView()
        Me.data_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.venda_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_venda_p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_data_final_p2 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dt_data_inicial_p2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_total_p1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dbg_p1 = New System.Windows.Forms.DataGridView()
        Me.data_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.custo_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qtde_venda_p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_data_final_p1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial_p1 = New System.Windows.Forms.DateTimePicker()
        Me.Diferença = New System.Windows.Forms.Label()
        Me.lbl_diferença = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dbg_p2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_p1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(9, 8)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 26
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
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
        Me.bt_sair.Location = New System.Drawing.Point(9, 61)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(153, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 536)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.txt_total_p2)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.dbg_p2)
        Me.GroupBox4.Controls.Add(Me.dt_data_final_p2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.dt_data_inicial_p2)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox4.Location = New System.Drawing.Point(273, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(260, 505)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "2. Periodo"
        '
        'txt_total_p2
        '
        Me.txt_total_p2.BackColor = System.Drawing.Color.Gray
        Me.txt_total_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_p2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_total_p2.ForeColor = System.Drawing.Color.White
        Me.txt_total_p2.Location = New System.Drawing.Point(115, 470)
        Me.txt_total_p2.Name = "txt_total_p2"
        Me.txt_total_p2.Size = New System.Drawing.Size(139, 23)
        Me.txt_total_p2.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(69, 474)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 15)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Total"
        '
        'dbg_p2
        '
        Me.dbg_p2.BackgroundColor = System.Drawing.Color.White
        Me.dbg_p2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_p2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_p2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_p2, Me.venda_p2, Me.custo_p2, Me.qtde_venda_p2})
        Me.dbg_p2.Location = New System.Drawing.Point(10, 68)
        Me.dbg_p2.Name = "dbg_p2"
        Me.dbg_p2.RowHeadersVisible = False
        Me.dbg_p2.Size = New System.Drawing.Size(244, 394)
        Me.dbg_p2.TabIndex = 21
        '
        'data_p2
        '
        Me.data_p2.HeaderText = "Data"
        Me.data_p2.Name = "data_p2"
        Me.data_p2.Width = 86
        '
        'venda_p2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.venda_p2.DefaultCellStyle = DataGridViewCellStyle2
        Me.venda_p2.HeaderText = "Valor Venda"
        Me.venda_p2.Name = "venda_p2"
        Me.venda_p2.Width = 133
        '
        'custo_p2
        '
        Me.custo_p2.HeaderText = "Custo Total"
        Me.custo_p2.Name = "custo_p2"
        Me.custo_p2.Visible = False
        Me.custo_p2.Width = 116
        '
        'qtde_venda_p2
        '
        Me.qtde_venda_p2.HeaderText = "Qtde.Venda"
        Me.qtde_venda_p2.Name = "qtde_venda_p2"
        Me.qtde_venda_p2.Visible = False
        Me.qtde_venda_p2.Width = 132
        '
        'dt_data_final_p2
        '
        Me.dt_data_final_p2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final_p2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final_p2.Location = New System.Drawing.Point(104, 42)
        Me.dt_data_final_p2.Name = "dt_data_final_p2"
        Me.dt_data_final_p2.Size = New System.Drawing.Size(150, 22)
        Me.dt_data_final_p2.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(33, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Data final"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(23, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Data inicial"
        '
        'dt_data_inicial_p2
        '
        Me.dt_data_inicial_p2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial_p2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial_p2.Location = New System.Drawing.Point(104, 17)
        Me.dt_data_inicial_p2.Name = "dt_data_inicial_p2"
        Me.dt_data_inicial_p2.Size = New System.Drawing.Size(150, 22)
        Me.dt_data_inicial_p2.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.txt_total_p1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.dbg_p1)
        Me.GroupBox3.Controls.Add(Me.dt_data_final_p1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.dt_data_inicial_p1)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox3.Location = New System.Drawing.Point(9, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(260, 505)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "1. Período"
        '
        'txt_total_p1
        '
        Me.txt_total_p1.BackColor = System.Drawing.Color.Gray
        Me.txt_total_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_p1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_total_p1.ForeColor = System.Drawing.Color.White
        Me.txt_total_p1.Location = New System.Drawing.Point(116, 470)
        Me.txt_total_p1.Name = "txt_total_p1"
        Me.txt_total_p1.Size = New System.Drawing.Size(140, 23)
        Me.txt_total_p1.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(72, 474)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Total"
        '
        'dbg_p1
        '
        Me.dbg_p1.BackgroundColor = System.Drawing.Color.White
        Me.dbg_p1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_p1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_p1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.data_p1, Me.valor_p1, Me.custo_p1, Me.qtde_venda_p1})
        Me.dbg_p1.Location = New System.Drawing.Point(9, 68)
        Me.dbg_p1.Name = "dbg_p1"
        Me.dbg_p1.RowHeadersVisible = False
        Me.dbg_p1.Size = New System.Drawing.Size(245, 394)
        Me.dbg_p1.TabIndex = 8
        '
        'data_p1
        '
        Me.data_p1.HeaderText = "Data"
        Me.data_p1.Name = "data_p1"
        Me.data_p1.Width = 86
        '
        'valor_p1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.valor_p1.DefaultCellStyle = DataGridViewCellStyle3
        Me.valor_p1.HeaderText = "Valor Venda"
        Me.valor_p1.Name = "valor_p1"
        Me.valor_p1.Width = 133
        '
        'custo_p1
        '
        Me.custo_p1.HeaderText = "Custo Total"
        Me.custo_p1.Name = "custo_p1"
        Me.custo_p1.Visible = False
        Me.custo_p1.Width = 116
        '
        'qtde_venda_p1
        '
        Me.qtde_venda_p1.HeaderText = "Qtde.Venda"
        Me.qtde_venda_p1.Name = "qtde_venda_p1"
        Me.qtde_venda_p1.Visible = False
        Me.qtde_venda_p1.Width = 132
        '
        'dt_data_final_p1
        '
        Me.dt_data_final_p1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final_p1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final_p1.Location = New System.Drawing.Point(104, 42)
        Me.dt_data_final_p1.Name = "dt_data_final_p1"
        Me.dt_data_final_p1.Size = New System.Drawing.Size(150, 22)
        Me.dt_data_final_p1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(32, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(22, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data inicial"
        '
        'dt_data_inicial_p1
        '
        Me.dt_data_inicial_p1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial_p1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial_p1.Location = New System.Drawing.Point(104, 19)
        Me.dt_data_inicial_p1.Name = "dt_data_inicial_p1"
        Me.dt_data_inicial_p1.Size = New System.Drawing.Size(150, 22)
        Me.dt_data_inicial_p1.TabIndex = 0
        '
        'Diferença
        '
        Me.Diferença.AutoSize = True
        Me.Diferença.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Diferença.ForeColor = System.Drawing.Color.Green
        Me.Diferença.Location = New System.Drawing.Point(454, 547)
        Me.Diferença.Name = "Diferença"
        Me.Diferença.Size = New System.Drawing.Size(168, 24)
        Me.Diferença.TabIndex = 27
        Me.Diferença.Text = "Diferença em %"
        '
        'lbl_diferença
        '
        Me.lbl_diferença.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_diferença.ForeColor = System.Drawing.Color.Green
        Me.lbl_diferença.Location = New System.Drawing.Point(618, 547)
        Me.lbl_diferença.Name = "lbl_diferença"
        Me.lbl_diferença.Size = New System.Drawing.Size(75, 27)
        Me.lbl_diferença.TabIndex = 32
        Me.lbl_diferença.Text = "0,00"
        Me.lbl_diferença.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_pesq_compara_periodo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(706, 578)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_diferença)
        Me.Controls.Add(Me.Diferença)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_pesq_compara_periodo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compara Periodo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dbg_p2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dbg_p1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txt_total_p2 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents dbg_p2 As DataGridView
    Friend WithEvents dt_data_final_p2 As DateTimePicker
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents dt_data_inicial_p2 As DateTimePicker
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txt_total_p1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dbg_p1 As DataGridView
    Friend WithEvents dt_data_final_p1 As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents dt_data_inicial_p1 As DateTimePicker
    Friend WithEvents Diferença As Label
    Friend WithEvents lbl_diferença As Label
    Friend WithEvents data_p2 As DataGridViewTextBoxColumn
    Friend WithEvents venda_p2 As DataGridViewTextBoxColumn
    Friend WithEvents custo_p2 As DataGridViewTextBoxColumn
    Friend WithEvents qtde_venda_p2 As DataGridViewTextBoxColumn
    Friend WithEvents data_p1 As DataGridViewTextBoxColumn
    Friend WithEvents valor_p1 As DataGridViewTextBoxColumn
    Friend WithEvents custo_p1 As DataGridViewTextBoxColumn
    Friend WithEvents qtde_venda_p1 As DataGridViewTextBoxColumn
End Class
