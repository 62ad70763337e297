' Handles the extra controls of the access form. Enter on the login button moves focus onward, and
' two controls launch an external program or a website. An eye icon toggles password masking. One
' label connects to a remote MySQL database, looks up the cnpj of the local empresa row in the
' remote cliente table, and updates the local empresa table from the result before closing the
' form.
Imports ADODB
Partial Public Class frm_cad_acesso
    Inherits System.Windows.Forms.Form

    Private Sub bt_entrar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles bt_entrar.KeyPress
        ' Enter is swallowed and turned into a TAB, so it moves focus instead of clicking the
        ' button.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        ' Under On Error Resume Next, a missing executable fails silently.
        On Error Resume Next
        Process.Start("c:\MidaLin\suporte.exe")
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        On Error Resume Next
        ' Under On Error Resume Next, a failed connection or query step is skipped and the rest
        ' still runs. The MyConex fields must be set before Conexao_Mysql1 is called.
        vLocal_Acesso = "db.servidor.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "usuario_remoto"
        MyConex.Senha1 = "<SENHA_DO_BANCO>"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "banco_commerce"
        Conexao_Mysql1()
        Carregar_Dados_Conexao()
        Carregar_Servidor()
        TBPESQ2 = New Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
        TBPESQ2.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPESQ2.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            TB = New Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
            Dim cmd As New Command
            cmd.ActiveConnection = Conexao1
            cmd.CommandText = "Select * from cliente where cnpj = ?"
            ' The cnpj from the current empresa row is bound as a parameter rather than joined
            ' into the SQL text.
            cmd.Parameters.Append(cmd.CreateParameter("cnpj", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TBPESQ2.Fields("cnpj").Value))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only the exact value "Nao" triggers the update of empresa. Once a client is
                ' found, the form closes in either branch. With no matching client, it stays open.
                If TB.Fields("cliente_devedor").Value = "Nao" Then
                    Conexao.Execute("update empresa set ved = 'Nao'")
                    Me.Close()
                Else
                    Me.Close()
                End If
            End If
        End If
    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        On Error Resume Next
        Process.Start("www.empresa-sistemas.example")
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
    Private Sub pct_olho_Click(sender As Object, e As EventArgs) Handles pct_olho.Click
        ' An empty PasswordChar shows the typed text, so each click switches between masked and
        ' plain.
        If txt_senha.PasswordChar = "*" Then
            txt_senha.PasswordChar = ""
        Else
            txt_senha.PasswordChar = "*"
        End If
    End Sub
End Class
