''' <summary>
''' Asks for a user id and password and checks them against the usuario table. It then reads that
''' user's permissao row to decide whether a cancellation may go ahead. When permite_cancelar_item
''' is "1", the shared value vOnde_Vou picks which routine runs on the cashier form: removing one
''' item or cancelling a whole table, so vOnde_Vou must be set before this form is used. Every path
''' closes the form except the one where the user has no permissao row.
''' </summary>
Public Class frm_cad_caixa_senha_cancelamento
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_entrar_Click(sender As Object, e As EventArgs) Handles bt_entrar.Click
        ' A client-side cursor makes RecordCount hold the real row count, which the checks below
        ' rely on.
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmdUsuario As New ADODB.Command
        cmdUsuario.ActiveConnection = Conexao
        cmdUsuario.CommandText = "Select * from usuario where id_usuario = ?"
        ' The typed id goes in as a parameter instead of being joined into the SQL text.
        cmdUsuario.Parameters.Append(cmdUsuario.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_usuario.Text))
        TB.Open(cmdUsuario, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Only the first matching usuario row is compared, by exact string equality with the
            ' typed password.
            If TB.Fields("senha").Value = txt_senha.Text Then
                TB.Close()
                TBPESQ = New ADODB.Recordset : TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmdPermissao As New ADODB.Command
                cmdPermissao.ActiveConnection = Conexao
                cmdPermissao.CommandText = "Select * from permissao where id_usuario = ?"
                cmdPermissao.Parameters.Append(cmdPermissao.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_usuario.Text))
                TBPESQ.Open(cmdPermissao, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    ' The flag is read before Close, because fields cannot be read once the
                    ' recordset is closed.
                    Dim vPermite As Boolean = TBPESQ.Fields("permite_cancelar_item").Value = "1"
                    TBPESQ.Close()
                    If vPermite Then
                        ' Any other vOnde_Vou value closes the form without running either
                        ' routine.
                        If vOnde_Vou = "CancelamentoIndividual" Then
                            My.Forms.frm_cad_caixa.ExcluirItem()
                            My.Forms.frm_cad_caixa.WindowState = FormWindowState.Normal
                        ElseIf vOnde_Vou = "CancelamentoMesa" Then
                            My.Forms.frm_cad_caixa.Rotina_Cancelar_Mesa()
                            My.Forms.frm_cad_caixa.WindowState = FormWindowState.Normal
                        End If
                        Me.Close()
                    Else
                        MsgBox("Senha não permite fazer cancelamento de item.", MsgBoxStyle.Information, "Informação.")
                        Me.Close()
                    End If
                Else
                    ' Here the form stays open and no message is shown.
                    TBPESQ.Close()
                End If
            Else
                TB.Close()
                MsgBox("Senha ou usuário inválidos.", MsgBoxStyle.Information, "Informação.")
                Me.Close()
            End If
        Else
            TB.Close()
            MsgBox("Usuário não cadastrado.", MsgBoxStyle.Information, "Informação.")
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_caixa_senha_cancelamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_usuario.Text = ""
        txt_senha.Text = ""
        txt_usuario.Focus()
    End Sub

    Private Sub frm_cad_caixa_senha_cancelamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab. Setting Handled keeps the Enter key from reaching the focused
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True : SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
