Imports ADODB

Partial Public Class frm_cad_acesso
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_usuario As TextBox
    Friend WithEvents txt_senha As TextBox
    Friend WithEvents cmb_servidor As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmb_port As ComboBox

    Private versao_quero As Integer

#Region " -------- TECLAS DE ATALHO DO FORMULARIO "

    ''' <summary>
    ''' Key code 113 runs the same login routine as the Entrar button, key code 123 reloads
    ''' connection data before updating tables, and Escape closes only this form.
    ''' </summary>
    Private Sub frm_cad_acesso_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = 113 Then
            Rotina_Acessar_Sistema()
        ElseIf e.KeyCode = 123 Then
            Carregar_Dados_Conexao()
            ' Carregar_Dados_Conexao runs first so the connection and the company values it reads
            ' are current before the tables are touched.
            Atualizar_Tabelas()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Turns Enter into Tab so the user can move from field to field with Enter. Handled is set
    ''' first so the Enter character itself is not processed by the focused control.
    ''' </summary>
    Private Sub frm_cad_acesso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

#Region " ---------- CARREGAR PORT E SERVIDOR DO ARQUIVO TXT "

    Private Sub Carregar_Port()
        ' The port list comes from a comma-separated file. wPort is read right after binding, so
        ' it takes the first item the combo shows. Picking another port later does not change
        ' wPort until this runs again.
        cmb_port.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\Midalin\port.txt", ",")
        wPort = cmb_port.Text
    End Sub

    Private Sub Carregar_Servidor()
        ' A missing file raises the IOException that the Load handler catches to open the
        ' configuration dialog.
        cmb_servidor.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\empresa.txt", ",")
    End Sub

#End Region

    ''' <summary>
    ''' Sem o arquivo com a localização do banco (empresa.txt), frm_x_config_local_bd o cria. A
    ''' checagem de bloqueio vem depois da conexão, pois lê a empresa local.
    ''' </summary>
    Private Sub frm_cad_acesso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Carregar_Servidor()
        Catch ex As System.IO.IOException
            frm_x_config_local_bd.ShowDialog()
            Carregar_Servidor()
        End Try
        ' Port must be loaded before Carregar_Dados_Conexao, because that method copies wPort into
        ' MyConex.Porta.
        Carregar_Port()
        Carregar_Dados_Conexao()
        Verificar_Bloqueio()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once. Escape only closes this form.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        End
    End Sub

#Region " ------- CARREGAR VARIAVEIS NECESSARIA PARA CONEXAO "

    ''' <summary>
    ''' Builds the local MySQL settings from the server combo and wPort and opens the connection. It
    ''' then copies the first empresa row into global variables that other forms read.
    ''' </summary>
    Public Sub Carregar_Dados_Conexao()
        vLocal_Acesso = cmb_servidor.Text
        wLocal_Acesso = cmb_servidor.Text
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name = "Conexão com Mysql"
        MyConex.Host = vLocal_Acesso
        MyConex.User = "root"
        MyConex.Senha = "root"
        MyConex.Porta = wPort
        MyConex.Banco = "MidaLin"
        Conexao_Mysql()
        ' Label5 shows the status message the connection routine leaves in MyConex.MensConex.
        Label5.Text = MyConex.MensConex

        Try
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vID_Empresa = TB.Fields!id_empresa.Value
                vRazao_Social_Emitente = TB.Fields!razao_social.Value
                vImprimirItensCancelados = TB.Fields!imprimir_itens_cancelados.Value
                vCod_UF_Destino = TB.Fields!codigo_uf.Value
                vCNPJ_Emitente = TB.Fields!cnpj.Value
                ' Mid is 1-based, so it keeps characters 4 to 9. For example, "ABC123456XY"
                ' becomes "123456".
                vCodigo_Cliente_Vali = Mid(TB.Fields!codigo_cliente_vali.Value, 4, 6)
            End If
            TB.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Any failure while opening or reading empresa shows the raw error, then this message,
            ' and then ends the application.
            MsgBox("Banco de dados DO GERENCIADOR não encontrado. Verifique sua conexão de rede.", MsgBoxStyle.Critical, "Acesso à rede.")
            End
        End Try
    End Sub

#End Region

#Region " ------- BOTAO ENTRAR PARA ACESSAR SISTEMA E TRATAMENTO "

    Private Sub bt_entrar_Click(sender As Object, e As EventArgs) Handles bt_entrar.Click
        Rotina_Acessar_Sistema()
    End Sub

    ''' <summary>
    ''' An empty user name does nothing. Otherwise each attempt reconnects first, so the globals
    ''' reflect the current database.
    ''' </summary>
    Private Sub Rotina_Acessar_Sistema()

        If txt_usuario.Text = "" Then
        Else
            Carregar_Dados_Conexao()

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' When the company has neither a name nor a CNPJ, login stops here and the company
                ' form opens instead. The answer to the OkCancel box is not used.
                If TB.Fields!razao_social.Value = "" And TB.Fields!cnpj.Value = "" Then
                    TB.Close()
                    MsgBox("Preencha o cadastro da empresa.", MsgBoxStyle.OkCancel, "Empresa obrigatório")
                    frm_cad_empresa.Show()
                    ' Error trapping is relaxed here so that a missing contract file or a failed
                    ' Process.Start does not raise before Exit Sub.
                    On Error Resume Next
                    Process.Start("c:\MidaLin\contrato.pdf")
                    Exit Sub
                End If
            End If

            TB.Close()
            ' This fixed pair opens the menu without looking up the usuario table. It leaves
            ' vCargo_Funcionario as it was.
            If txt_usuario.Text = "MASTER10" And txt_senha.Text = "MASTER11" Then
                vUsuario = txt_usuario.Text
                Me.Visible = False
                frm_menu.Show()
            Else
                Dim cmdUsuario As New Command
                cmdUsuario.ActiveConnection = Conexao
                cmdUsuario.CommandText = "select * from usuario where id_usuario = ?"
                ' The typed user name is bound to the ? placeholder as a varchar parameter of up
                ' to 255 characters rather than concatenated into the SQL.
                cmdUsuario.Parameters.Append(cmdUsuario.CreateParameter("id_usuario", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, txt_usuario.Text))
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(cmdUsuario, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If TB.Fields!senha.Value = txt_senha.Text Then
                        ' Only the exact text "Sim" grants access. Any other value, including
                        ' empty, is refused.
                        If TB.Fields!acesso_sistema.Value = "Sim" Then
                            vUsuario = txt_usuario.Text
                            vCargo_Funcionario = TB.Fields!funcao.Value
                            ' The recordset is closed here because Exit Sub skips the close after
                            ' the failure branches.
                            TB.Close()
                            Me.Visible = False
                            frm_menu.Show()
                            Exit Sub
                        Else
                            MsgBox("Você não tem acesso ao sistema.", MsgBoxStyle.Information, "Informação.")
                            txt_usuario.Focus()
                        End If
                    Else
                        MsgBox("Senha inválida,", MsgBoxStyle.Information, "Informação.")
                        txt_senha.Focus()
                    End If
                Else
                    MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação.")
                    txt_usuario.Focus()
                End If
                TB.Close()
            End If
        End If
    End Sub

#End Region

#Region " --------- BLOQUEIO DO SISTEMA DIA DO COBRANÇA DE MENSALIDADES "

    Private Sub Verificar_Bloqueio()

        ' Now is turned into text by the current culture, so these two characters are the day only
        ' when dates start with a two-digit day. For example, "06/..." gives "06". On any other
        ' day the whole check is skipped.
        If Mid(Now, 1, 2) = "02" Or Mid(Now, 1, 2) = "06" Or Mid(Now, 1, 2) = "12" Or Mid(Now, 1, 2) = "16" Or Mid(Now, 1, 2) = "22" Or Mid(Now, 1, 2) = "27" Or Mid(Now, 1, 2) = "01" Then

            ' From here on, a failing statement is skipped, for instance when the licence server
            ' cannot be reached, and Load continues.
            On Error Resume Next
            ' This replaces the local host held in vLocal_Acesso. The next Carregar_Dados_Conexao
            ' sets it back from the combo.
            vLocal_Acesso = "licencas.example"
            MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
            MyConex.Name1 = "Conexão com Mysql"
            MyConex.Host1 = vLocal_Acesso
            MyConex.User1 = "usuario_licenca"
            MyConex.Senha1 = "<SENHA_AQUI>"
            MyConex.Porta1 = 3306
            MyConex.Banco1 = "licenca_commerce"
            Conexao_Mysql1()

            ' ved is set to 'Sim' before the remote check. It is set back to 'Nao' only when the
            ' client record says cliente_devedor = 'Nao', so an incomplete check leaves it 'Sim'.
            Conexao.Execute("update empresa set ved = 'Sim'")

            TBPESQ = New Recordset
            TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TBPESQ.RecordCount > 0 Then
                ' Only a company with a CNPJ is checked. The CNPJ is the key used to find the
                ' client in the licence database through Conexao1.
                If TBPESQ.Fields!cnpj.Value <> "" Then
                    TBPESQ.MoveFirst()
                    Dim cmdCliente As New Command
                    cmdCliente.ActiveConnection = Conexao1
                    cmdCliente.CommandText = "Select * from cliente where cnpj = ?"
                    cmdCliente.Parameters.Append(cmdCliente.CreateParameter("cnpj", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TBPESQ.Fields!cnpj.Value))
                    TB = New Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    TB.Open(cmdCliente, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        If TBPESQ.Fields!verificar_ped.Value = "Sim" Then
                            If TBPESQ.Fields!ved.Value = "Sim" Then
                                ' Blocking needs verificar_ped = 'Sim', ved = 'Sim' and a
                                ' cliente_devedor value other than 'Nao'.
                                If TB.Fields!cliente_devedor.Value = "Nao" Then
                                    Conexao.Execute("update empresa set ved = 'Nao'")
                                Else
                                    MsgBox("Prezado cliente. Entrar em contato com o Departamento Financeiro pelo telefone (19) 5555-0100 de segunda a sexta-feira no periodo das 9:00hrs as 17:00hrs", MsgBoxStyle.Critical, "Erro.")
                                    Me.Close()
                                End If
                            End If
                        End If
                        TBPESQ2 = New Recordset
                        TBPESQ2.CursorLocation = CursorLocationEnum.adUseClient
                        TBPESQ2.Open("Select * from empresa", Conexao1, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        If TBPESQ2.RecordCount > 0 Then
                            TBPESQ2.MoveFirst()
                            ' The remote version is converted with CInt and compared with the
                            ' local field. For example, remote 5 against local 3 opens the version
                            ' message.
                            If CInt(TBPESQ2.Fields!versao_quero.Value) > versao_quero Then
                                frm_mensagem_versao.ShowDialog()
                            End If
                        End If
                    Else
                        ' A CNPJ with no matching client record also closes the login form.
                        MsgBox("Cadastro do cliente não encontrado. Entre em contato com o suporte técnico.", MsgBoxStyle.Critical, "Erro")
                        Me.Close()
                    End If
                End If
            End If
        End If
    End Sub

#End Region

#Region " ------- ATUALIZAR TABELAS DO SISTEMA "

    ''' <summary>
    ''' The body only shows the success message. No table is changed.
    ''' </summary>
    Public Sub Atualizar_Tabelas_New()
        On Error Resume Next

        MsgBox("Banco de dados atualizado com sucesso!", MsgBoxStyle.Information, "Atualização")
    End Sub

#End Region

End Class
