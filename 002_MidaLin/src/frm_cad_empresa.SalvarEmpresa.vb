' Saves company registration data from the form's text boxes. The save button checks the required
' fields one by one. Once all are filled, it calls Rotina_Gravar_Empresa, which looks the company
' up by its id on Conexao, inserts or updates it, and then clears the form. Mandar_Dados_V8
' separately opens a MySQL connection through MyConex and Conexao1, and adds the company to
' emp_rep only when no row with the same CNPJ exists. Every query passes form values as positional
' parameters built by Adicionar_Parametro, so the append order must match the order of the
' question marks.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Fields are checked in a fixed order, and only the first empty one is reported and
        ' focused. City, state and postal code are not required here.
        If txt_razao_social.Text <> "" Then
            If txt_telefone_1.Text <> "" Then
                If txt_email.Text <> "" Then
                    If txt_endereco.Text <> "" Then
                        If txt_bairro.Text <> "" Then
                            If txt_cnpj.Text <> "" Then
                                Rotina_Gravar_Empresa()
                                Me.Close()
                            Else
                                MsgBox("Informe o CNPJ da empresa", MsgBoxStyle.Information, "Informação")
                                txt_cnpj.Focus()
                            End If
                        Else
                            MsgBox("Informe o Bairro da empresa", MsgBoxStyle.Information, "Informação")
                            txt_bairro.Focus()
                        End If
                    Else
                        MsgBox("Informe o endereço da empresa", MsgBoxStyle.Information, "Informação")
                        txt_endereco.Focus()
                    End If
                Else
                    MsgBox("Informe o email da empresa", MsgBoxStyle.Information, "Informação")
                    txt_email.Focus()
                End If
            Else
                MsgBox("Informe o telefone da empresa", MsgBoxStyle.Information, "Informação")
                txt_telefone_1.Focus()
            End If
        Else
            MsgBox("Informe a razão social da empresa", MsgBoxStyle.Information, "Informação")
            txt_razao_social.Focus()
        End If
    End Sub

    Public Sub Mandar_Dados_V8()

        ' While this is in effect, any failing step, such as the connection or the insert, is
        ' skipped and the method carries on without reporting the error.
        On Error Resume Next

        vLocal_Acesso = "servidor.example"

        With MyConex

            .Driver1 = "{MySQL ODBC 3.51 Driver}"
            .Name1 = "Conexão com Mysql"
            .Host1 = vLocal_Acesso
            .User1 = "root"
            .Senha1 = "SENHA_DO_BANCO"
            .Porta1 = 3306
            .Banco1 = "commerce"

        End With

        Call Conexao_Mysql1()

        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount give the real number of fetched rows, which the
        ' existence check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim CmdBusca As New ADODB.Command
        CmdBusca.ActiveConnection = Conexao1
        CmdBusca.CommandText = "Select * from emp_rep where cnpj = ?"
        Adicionar_Parametro(CmdBusca, txt_cnpj.Text)

        TB.Open(CmdBusca, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount = 0 Then

            Dim CmdInsere As New ADODB.Command
            CmdInsere.ActiveConnection = Conexao1
            CmdInsere.CommandText = "insert into emp_rep(data,cnpj,telefone,status,razao_social,cidade,uf,email,endereco,bairro,cep) values (?,?, " & _
                            "?,'Aberto',?,?,?,?, " & _
                            "?,?,?)"
            ' Values are appended in placeholder order. Status is a literal in the SQL, so the
            ' value appended after telefone goes to razao_social.
            Adicionar_Parametro(CmdInsere, CStr(Now))
            Adicionar_Parametro(CmdInsere, txt_cnpj.Text)
            Adicionar_Parametro(CmdInsere, txt_telefone_1.Text)
            Adicionar_Parametro(CmdInsere, txt_razao_social.Text)
            Adicionar_Parametro(CmdInsere, cmb_cidade.Text)
            Adicionar_Parametro(CmdInsere, cmb_uf.Text)
            Adicionar_Parametro(CmdInsere, txt_email.Text)
            Adicionar_Parametro(CmdInsere, txt_endereco.Text)
            Adicionar_Parametro(CmdInsere, txt_bairro.Text)
            Adicionar_Parametro(CmdInsere, txt_cep.Text)
            CmdInsere.Execute()

        End If


    End Sub

    Private Sub Rotina_Gravar_Empresa()

        ' With no id, nothing is saved and the form is not cleared. With an id but an empty
        ' company name, nothing is saved, but the form is still cleared below.
        If txt_id_empresa.Text = "" Then
            Exit Sub
        End If

        If txt_razao_social.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim CmdBusca As New ADODB.Command
            CmdBusca.ActiveConnection = Conexao
            CmdBusca.CommandText = "Select * from empresa where id_empresa = ?"
            Adicionar_Parametro(CmdBusca, txt_id_empresa.Text)

            TB.Open(CmdBusca, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount = 0 Then
                Gravar_Empresa()
            Else
                Alterar_Empresa()
            End If

        End If
        Rotina_Limpar_Empresa()
    End Sub

    Private Sub Adicionar_Parametro(ByVal Cmd As ADODB.Command, ByVal Valor As String)
        If Valor Is Nothing Then Valor = ""
        ' The size is the text length with a floor of 1, so an empty value gets size 1 and "12345"
        ' gets size 5.
        Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Valor)), Valor))
    End Sub


End Class
