Partial Public Class frm_gerenciado_impressao
    Inherits System.Windows.Forms.Form

    Private Sub frm_gerenciado_impressao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Starts hidden and out of the taskbar so the app runs from the tray. The tray icon is the
        ' way back to the window.
        Me.Visible = False
        Me.ShowInTaskbar = False
        ' The designer also starts the form Minimized, so it does not flash on screen before it is
        ' hidden.
        Me.Hide()
        NotifyIcon1.Visible = True

        ' Order matters. Carregar_Port sets wPort, which Carregar_Servidor reads into
        ' MyConex.Porta when it builds the connection.
        Call Carregar_Port()
        Call Carregar_Servidor()

    End Sub

    ''' <summary>
    ''' Binds the entries read from port.txt to a hidden combo, so the port comes from whichever
    ''' entry the combo selects after binding.
    ''' </summary>
    Private Sub Carregar_Port()
        cmb_port.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\Midalin\port.txt", ",")
        ' Whatever the combo shows after binding becomes the port. An empty port.txt leaves wPort
        ' empty.
        wPort = cmb_port.Text
    End Sub

    Private Sub Carregar_Servidor()

        ' Windows paths are case-insensitive, so this is the same folder that port.txt is read
        ' from.
        cmb_servidor.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\empresa.txt", ",")

        ' This must run after the binding above, because it reads cmb_servidor.Text as the
        ' database host.
        Call Carregar_Dados_Conexao()

    End Sub

    ''' <summary>
    ''' Fills MyConex from the two hidden combos and fixed values, opens the connection, and copies
    ''' the empresa settings into module-level variables. Being Public, it can be called again to
    ''' reconnect and reload them.
    ''' </summary>
    Public Sub Carregar_Dados_Conexao()

        ' The host is the combo's text after binding empresa.txt.
        vLocal_Acesso = cmb_servidor.Text

        ' The ODBC driver is chosen by this exact name, so it must match a driver installed on the
        ' machine.
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"

        MyConex.Name = "Conexão com Mysql"
        MyConex.Host = vLocal_Acesso
        MyConex.User = "root"
        MyConex.Senha = "root"
        MyConex.Porta = wPort
        MyConex.Banco = "MidaLin"

        ' Conexao_Mysql never raises. A failed connect only shows in label8, and the Open below
        ' then raises into the Catch.
        Call Conexao_Mysql()
        label8.Text = MyConex.MensConex

        Try

            ' TB is shared, so the recordset it held before this call is replaced here.
            TB = New ADODB.Recordset
            ' A client cursor makes RecordCount a real count rather than -1.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' Opens on Conexao, which Conexao_Mysql prepared from MyConex just before.
            TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Only the first empresa row is used. With no rows, the settings keep their prior
            ' values.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' A NULL in any of these columns cannot convert, so it lands in the Catch and ends
                ' the program.
                vID_Empresa = TB.Fields("id_empresa").Value
                vRazao_Social_Emitente = TB.Fields("razao_social").Value
                vEspacoItensCoz = TB.Fields("espaco_itens_coz").Value
                vMarcaImpressora = TB.Fields("marca_impressora").Value
                vJuntar_Itens = TB.Fields("juntar_itens").Value
                vSalto_Final_Impressao = TB.Fields("salto_final_impressao").Value
                vTamanho_Bobina = TB.Fields("tamanho_bobina").Value

                vImprimir_Separacao_Produto = TB.Fields("imprimir_separacao_de_produto").Value

                wImprimir_Controle_Cozinheiro = TB.Fields("imprimir_controle_cozinheiro").Value

                wRef_01 = TB.Fields("ref_01").Value
                wRef_02 = TB.Fields("ref_02").Value

            End If

            ' Close is reached only on success. On failure the Catch ends the process instead.
            TB.Close()


        Catch ex As Exception
            ' The raw exception text is shown first, then a fixed message about the network.
            MessageBox.Show(ex.Message)
            ' End stops the process at once, without FormClosing handlers or Dispose.
            MsgBox("Banco de dados não encontrado. Verifique sua conexão de rede.", MsgBoxStyle.Critical, "Acesso à rede.")
            End
        End Try


    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        ' Closes with no confirmation, unlike Button1.
        Me.Close()


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim vStatus As String

        ' MsgBox returns a MsgBoxResult, which is stored here as its numeric text. The comparison
        ' with vbNo below converts it back to a number.
        vStatus = MsgBox("Se fechar esta aplicação, o sistema irá parar de imprimir as comandas do bar e da cozinha. Deseja encerrar mesmo assim?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gerenciado de impressão")

        ' Only No cancels. Any other answer closes, and bar and kitchen tickets stop printing.
        If vStatus = vbNo Then
            Exit Sub
        End If

        Me.Close()

    End Sub

    Private Sub NotifyIcon1_Click(sender As System.Object, e As System.EventArgs) Handles NotifyIcon1.Click

        ' Showing the form alone would leave it minimized from the designer setting, so
        ' WindowState is restored next.
        Me.Visible = True

        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        ' The tray icon is hidden while the window is shown.
        NotifyIcon1.Visible = False

    End Sub

    Private Sub frm_gerenciado_impressao_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        ' Only shows the form. The Click handler is the one that restores the window state and the
        ' taskbar entry.
        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Appends one row holding the current vCODIGO_IMPRESSORA and the time of the call, so the
    ''' caller must set that code first.
    ''' </summary>
    Private Sub Erro_de_Impressao()

        Dim Row As DataGridViewRow = New DataGridViewRow

        ' CreateCells gives the row DbgErro's two columns, Porta then Produto, which the indexes
        ' below rely on. Rows are only ever added.
        Row.CreateCells(DbgErro)

        Row.Cells(0).Value = vCODIGO_IMPRESSORA
        Row.Cells(1).Value = Now

        Me.DbgErro.Rows.Add(Row)

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components owns Timer1 and NotifyIcon1, so disposing it stops the timer and removes
            ' the tray icon.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciado_impressao))
        Me.lbl_hora = New System.Windows.Forms.Label()
        Me.lbl_data = New System.Windows.Forms.DateTimePicker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmb_servidor = New System.Windows.Forms.ComboBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmb_port = New System.Windows.Forms.ComboBox()
        Me.DbgErro = New System.Windows.Forms.DataGridView()
        Me.Porta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbgErro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_hora
        '
        Me.lbl_hora.AutoSize = True
        Me.lbl_hora.Location = New System.Drawing.Point(796, 136)
        Me.lbl_hora.Name = "lbl_hora"
        Me.lbl_hora.Size = New System.Drawing.Size(39, 13)
        Me.lbl_hora.TabIndex = 0
        Me.lbl_hora.Text = "Label1"
        Me.lbl_hora.Visible = False
        '
        'lbl_data
        '
        Me.lbl_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.lbl_data.Location = New System.Drawing.Point(817, 162)
        Me.lbl_data.Name = "lbl_data"
        Me.lbl_data.Size = New System.Drawing.Size(85, 20)
        Me.lbl_data.TabIndex = 1
        Me.lbl_data.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2500
        '
        'cmb_servidor
        '
        Me.cmb_servidor.FormattingEnabled = True
        Me.cmb_servidor.Location = New System.Drawing.Point(822, 93)
        Me.cmb_servidor.Name = "cmb_servidor"
        Me.cmb_servidor.Size = New System.Drawing.Size(80, 21)
        Me.cmb_servidor.TabIndex = 2
        Me.cmb_servidor.Visible = False
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(919, 273)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(35, 13)
        Me.label8.TabIndex = 3
        Me.label8.Text = "label8"
        Me.label8.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Gerenciador   de   impressão"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(51, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 42)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Não feche"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.impressora
        Me.PictureBox1.Location = New System.Drawing.Point(16, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(278, 201)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(861, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Versão: 01.19"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(190, 277)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 33)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Sai&R"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Versão 01/06.23"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'cmb_port
        '
        Me.cmb_port.FormattingEnabled = True
        Me.cmb_port.Location = New System.Drawing.Point(16, 277)
        Me.cmb_port.Name = "cmb_port"
        Me.cmb_port.Size = New System.Drawing.Size(121, 21)
        Me.cmb_port.TabIndex = 10
        Me.cmb_port.Visible = False
        '
        'DbgErro
        '
        Me.DbgErro.BackgroundColor = System.Drawing.Color.White
        Me.DbgErro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DbgErro.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Porta, Me.Produto})
        Me.DbgErro.Location = New System.Drawing.Point(313, 36)
        Me.DbgErro.Name = "DbgErro"
        Me.DbgErro.RowHeadersVisible = False
        Me.DbgErro.Size = New System.Drawing.Size(489, 277)
        Me.DbgErro.TabIndex = 11
        '
        'Porta
        '
        Me.Porta.HeaderText = "Porta"
        Me.Porta.Name = "Porta"
        Me.Porta.ReadOnly = True
        '
        'Produto
        '
        Me.Produto.HeaderText = "Produto"
        Me.Produto.Name = "Produto"
        Me.Produto.ReadOnly = True
        Me.Produto.Width = 385
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(309, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(426, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Produtos  com impressoras não encontradas"
        '
        'frm_gerenciado_impressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(310, 325)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DbgErro)
        Me.Controls.Add(Me.cmb_port)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.cmb_servidor)
        Me.Controls.Add(Me.lbl_data)
        Me.Controls.Add(Me.lbl_hora)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_gerenciado_impressao"
        Me.Text = "Gerenciador de Impressão do Evrevo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbgErro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
