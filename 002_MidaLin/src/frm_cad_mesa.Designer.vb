<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_mesa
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_mesa_final = New System.Windows.Forms.TextBox()
        Me.txt_mesa_inicial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_desbloquear = New System.Windows.Forms.Button()
        Me.bt_bloquear = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_status_mesa = New System.Windows.Forms.DataGridView()
        Me.mesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bloqueada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dbg_status_mesa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(106, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mesa Inicial"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_mesa_final)
        Me.GroupBox1.Controls.Add(Me.txt_mesa_inicial)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(204, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 416)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(4, 346)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(379, 45)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Para  bloquear    ou   desbloquear  uma comanda, informe o código " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da me" &
            "sma em MESA INICIAL, depois click no botão com a função a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ser executada."
        '
        'txt_mesa_final
        '
        Me.txt_mesa_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mesa_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_final.Location = New System.Drawing.Point(182, 202)
        Me.txt_mesa_final.MaxLength = 4
        Me.txt_mesa_final.Name = "txt_mesa_final"
        Me.txt_mesa_final.Size = New System.Drawing.Size(88, 21)
        Me.txt_mesa_final.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_mesa_final, "Informe codigo final da mesa. Depois clique em Salvar")
        '
        'txt_mesa_inicial
        '
        Me.txt_mesa_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_mesa_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mesa_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_inicial.Location = New System.Drawing.Point(182, 170)
        Me.txt_mesa_inicial.MaxLength = 4
        Me.txt_mesa_inicial.Name = "txt_mesa_inicial"
        Me.txt_mesa_inicial.Size = New System.Drawing.Size(88, 21)
        Me.txt_mesa_inicial.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_mesa_inicial, "Informe codigo inicial da mesa")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(111, 205)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mesa Final"
        '
        'bt_desbloquear
        '
        Me.bt_desbloquear.BackColor = System.Drawing.Color.White
        Me.bt_desbloquear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_desbloquear.FlatAppearance.BorderSize = 0
        Me.bt_desbloquear.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_desbloquear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_desbloquear.Image = My.Resources.Resources.nbtdesbloqueado
        Me.bt_desbloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_desbloquear.Location = New System.Drawing.Point(7, 117)
        Me.bt_desbloquear.Name = "bt_desbloquear"
        Me.bt_desbloquear.Size = New System.Drawing.Size(138, 50)
        Me.bt_desbloquear.TabIndex = 27
        Me.bt_desbloquear.Text = "Desbloquear"
        Me.bt_desbloquear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_desbloquear.UseVisualStyleBackColor = False
        '
        'bt_bloquear
        '
        Me.bt_bloquear.BackColor = System.Drawing.Color.White
        Me.bt_bloquear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_bloquear.FlatAppearance.BorderSize = 0
        Me.bt_bloquear.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_bloquear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_bloquear.Image = My.Resources.Resources.nbtbloqueado
        Me.bt_bloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_bloquear.Location = New System.Drawing.Point(7, 62)
        Me.bt_bloquear.Name = "bt_bloquear"
        Me.bt_bloquear.Size = New System.Drawing.Size(138, 50)
        Me.bt_bloquear.TabIndex = 26
        Me.bt_bloquear.Text = "Bloquear"
        Me.bt_bloquear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_bloquear.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(7, 8)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 24
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(7, 172)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dbg_status_mesa
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbg_status_mesa.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_status_mesa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_status_mesa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_status_mesa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_status_mesa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mesa, Me.Bloqueada})
        Me.dbg_status_mesa.Location = New System.Drawing.Point(13, 16)
        Me.dbg_status_mesa.Name = "dbg_status_mesa"
        Me.dbg_status_mesa.RowHeadersVisible = False
        Me.dbg_status_mesa.Size = New System.Drawing.Size(180, 410)
        Me.dbg_status_mesa.TabIndex = 29
        '
        'mesa
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mesa.DefaultCellStyle = DataGridViewCellStyle5
        Me.mesa.HeaderText = "Mesa"
        Me.mesa.Name = "mesa"
        Me.mesa.Width = 60
        '
        'Bloqueada
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bloqueada.DefaultCellStyle = DataGridViewCellStyle6
        Me.Bloqueada.HeaderText = "Status"
        Me.Bloqueada.Name = "Bloqueada"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.dbg_status_mesa)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(154, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 438)
        Me.Panel1.TabIndex = 30
        '
        'frm_cad_mesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(767, 463)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_desbloquear)
        Me.Controls.Add(Me.bt_bloquear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_cad_mesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Geração de Mesa / Comanda"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dbg_status_mesa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_salvar As Button
    Friend WithEvents txt_mesa_final As TextBox
    Friend WithEvents txt_mesa_inicial As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents bt_bloquear As Button
    Friend WithEvents bt_desbloquear As Button
    Friend WithEvents dbg_status_mesa As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents mesa As DataGridViewTextBoxColumn
    Friend WithEvents Bloqueada As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
End Class
