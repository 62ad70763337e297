Public Class frm_cad_usuario

    ' Users of the system (table usuario). id_usuario is the code typed at the login and when the
    ' cash register is opened; senha is checked there, and acesso_sistema = 'Sim' lets the user into
    ' the menu. funcao 'Entregador' puts the user in the couriers' lists, 'Gerente' skips the closing
    ' value check. funcionario_ativo = 'Sim' keeps the user in the employees' lists.

    Private Sub frm_cad_usuario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then

            Call Rotina_Salvar_Usuario()

        ElseIf e.KeyCode = Keys.F3 Then

            Call Rotina_Excluir_Usuario()

        ElseIf e.KeyCode = Keys.F4 Then

            Call Carregar_Grid_Usuario()

        ElseIf e.KeyCode = Keys.F5 Then

            Call Rotina_Limpar_Usuario()

        ElseIf e.KeyCode = Keys.F6 Then

            Call Abrir_Permissao()

        ElseIf e.KeyCode = Keys.F7 Then

            Call Abrir_Cartao_Ponto()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub frm_cad_usuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Enter moves to the next field, as in the other registration forms (KeyPreview is True).
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            e.Handled = True
            SendKeys.Send("{TAB}")

        End If

    End Sub

    Private Sub frm_cad_usuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_usuario.EnableHeadersVisualStyles = False
        dbg_usuario.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_usuario.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_usuario.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_usuario.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_usuario.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_usuario.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_usuario.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Call Rotina_Limpar_Usuario()
        Call Carregar_Grid_Usuario()

    End Sub

    ''' <summary>
    ''' Binds values to the "?" placeholders by position, in the order of the "?" in the SQL text.
    ''' </summary>
    Private Function Novo_Comando(texto As String, ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto

        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next

        Return cmd

    End Function

    ''' <summary>
    ''' Lists the users whose name sorts at or after the text in txt_nome; an empty name lists all.
    ''' </summary>
    Private Sub Carregar_Grid_Usuario()

        dbg_usuario.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Novo_Comando("Select * from usuario where nome >= ? order by nome", txt_nome.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Dim linha As New DataGridViewRow

                On Error Resume Next

                linha.CreateCells(dbg_usuario)
                linha.Cells(0).Value = TB.Fields("id_usuario").Value
                linha.Cells(1).Value = TB.Fields("nome").Value
                linha.Cells(2).Value = TB.Fields("funcao").Value
                dbg_usuario.Rows.Add(linha)

                TB.MoveNext()

            Loop

        End If

    End Sub

    ''' <summary>
    ''' Expects TB positioned on a usuario row.
    ''' </summary>
    Private Sub Atualizar_Formulario_Usuario()

        txt_nome.Text = TB.Fields("nome").Value

        txt_senha.Text = TB.Fields("senha").Value

        cmb_funcao.Text = TB.Fields("funcao").Value

        cmb_acesso_sistema.Text = TB.Fields("acesso_sistema").Value

        cmb_funcionario_ativo.Text = TB.Fields("funcionario_ativo").Value

    End Sub

    Private Sub Pesquisar_Usuario()

        If txt_id_usuario.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' When no user has this code the fields keep what they hold, ready for a new user.
            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Call Atualizar_Formulario_Usuario()

            End If

        End If

    End Sub

    Private Sub Salvar_Usuario()

        sql = "insert into usuario(id_usuario,nome,senha,funcao,acesso_sistema,funcionario_ativo) values (?,?,?,?,?,?)"
        Novo_Comando(sql, txt_id_usuario.Text, txt_nome.Text, txt_senha.Text, cmb_funcao.Text, cmb_acesso_sistema.Text, cmb_funcionario_ativo.Text).Execute()

    End Sub

    Private Sub Alterar_Usuario()

        sql = "update usuario set nome = ?, senha = ?, funcao = ?, acesso_sistema = ?, funcionario_ativo = ? where id_usuario = ?"
        Novo_Comando(sql, txt_nome.Text, txt_senha.Text, cmb_funcao.Text, cmb_acesso_sistema.Text, cmb_funcionario_ativo.Text, txt_id_usuario.Text).Execute()

    End Sub

    Private Sub Rotina_Salvar_Usuario()

        ' The code is typed by the user (it is the login), so it is never generated here: a code
        ' already in the table is updated, a new one is inserted.
        If txt_id_usuario.Text <> "" And txt_nome.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                Alterar_Usuario()

            Else

                Salvar_Usuario()

            End If

            Call Rotina_Limpar_Usuario()
            Call Carregar_Grid_Usuario()

            txt_id_usuario.Focus()

        Else

            MsgBox("Informe o código e o nome do usuário.", vbCritical, "Erro.")
            txt_id_usuario.Focus()

        End If

    End Sub

    Private Sub Rotina_Excluir_Usuario()

        If txt_id_usuario.Text <> "" Then

            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbYesNo + vbQuestion, "Exclusão")

            If vPergunta = vbNo Then

                Call Rotina_Limpar_Usuario()

            Else

                ' The user's permission row goes with the user.
                Novo_Comando("delete from usuario where id_usuario = ?", txt_id_usuario.Text).Execute()
                Novo_Comando("delete from permissao where id_usuario = ?", txt_id_usuario.Text).Execute()

                Call Rotina_Limpar_Usuario()
                Call Carregar_Grid_Usuario()

            End If

        End If

    End Sub

    Private Sub Rotina_Limpar_Usuario()

        txt_id_usuario.Text = ""

        txt_nome.Text = ""

        txt_senha.Text = ""

        cmb_funcao.Text = "Outros"

        cmb_acesso_sistema.Text = "Sim"

        cmb_funcionario_ativo.Text = "Sim"

    End Sub

    ''' <summary>
    ''' Opens frm_cad_permissao on the saved user. That form finds the user by name.
    ''' </summary>
    Private Sub Abrir_Permissao()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Novo_Comando("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            ' Read before the permission form loads, as its Load reuses TB.
            Dim vNome As String = TB.Fields("nome").Value

            ' frm_cad_permissao fills its list of names once, at Load, so an open copy is closed and
            ' a new one lists the users saved since.
            If Application.OpenForms("frm_cad_permissao") IsNot Nothing Then frm_cad_permissao.Close()

            frm_cad_permissao.MdiParent = frm_menu
            frm_cad_permissao.Show()
            frm_cad_permissao.cmb_usuario.Text = vNome
            frm_cad_permissao.Executar_Pesquisa_Permissao()

        Else

            MsgBox("Salve o usuário antes de informar as permissões.", MsgBoxStyle.Information, "Informação.")
            txt_id_usuario.Focus()

        End If

    End Sub

    ''' <summary>
    ''' The employees' time card (frm_cad_cartao_ponto, and from it the holidays): the months and hours of
    ''' the users marked funcionario_ativo = 'Sim'. Nothing else in the program opens it.
    ''' </summary>
    Private Sub Abrir_Cartao_Ponto()

        frm_cad_cartao_ponto.MdiParent = frm_menu
        frm_cad_cartao_ponto.Show()

    End Sub

    Private Sub bt_cartao_ponto_Click(sender As Object, e As EventArgs) Handles bt_cartao_ponto.Click

        Call Abrir_Cartao_Ponto()

    End Sub

    Private Sub txt_id_usuario_LostFocus(sender As Object, e As EventArgs) Handles txt_id_usuario.LostFocus

        Call Pesquisar_Usuario()

    End Sub

    Private Sub dbg_usuario_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_usuario.CellDoubleClick

        txt_id_usuario.Text = CStr(dbg_usuario.Item(0, dbg_usuario.CurrentRow.Index).Value)
        Call Pesquisar_Usuario()
        txt_nome.Focus()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar_Usuario()

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir_Usuario()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Call Carregar_Grid_Usuario()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar_Usuario()

    End Sub

    Private Sub bt_permissao_Click(sender As Object, e As EventArgs) Handles bt_permissao.Click

        Call Abrir_Permissao()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
