' Maintains option categories (code plus description) in table categoria_opcao, kept on two
' connections: Conexao, where rows are keyed by id_categoria alone, and ConexaoK, where rows are
' keyed by id_restaurante (vCodigoEmpresa) and id_categoria and are written only when the form
' asks for it. Typing a code and leaving the field loads its description from Conexao. Saving
' either assigns the next six-digit code or updates the typed one. Deleting removes the row from
' both connections. Every SQL text value passes through Sql_Texto first.
Imports ADODB

Public Class frm_cad_categoria_opcao
    Private Sub Rotina_Limpar_Categoria()
        txt_id_categoria.Text = ""
        txt_descricao.Text = ""
        chk_salvar_welriza.Checked = False
    End Sub

    Private Sub frm_cad_categoria_opcao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab, so the user can move through the fields with Enter; Handled stops the
        ' Enter key being processed further.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub


    ''' <summary>
    ''' Upserts the typed category. It checks for an existing row and then chooses between insert
    ''' and update, first by id_categoria alone and then, when the checkbox is ticked, by restaurant
    ''' and category.
    ''' </summary>
    Private Sub SalvarCategoriaWelriza()
        TB = New Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from categoria_opcao where  id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
            If .RecordCount = 0 Then
                sql = "insert into categoria_opcao (id_categoria,descricao_categoria) values ('" & Sql_Texto(txt_id_categoria.Text) & "','" & Sql_Texto(txt_descricao.Text) & "')"
                Conexao.Execute(sql)
            Else
                sql = "update categoria_opcao set descricao_categoria = '" & Sql_Texto(txt_descricao.Text) & "' where id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'"
                Conexao.Execute(sql)
            End If
        End With
        ' A failure in this second block only shows a message and leaves the sub, after the first
        ' write has already run.
        If chk_salvar_welriza.Checked = True Then
            Try
                TB = New Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open("Select * from categoria_opcao where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
                    If .RecordCount = 0 Then
                        sql = "insert into categoria_opcao (id_restaurante,id_categoria,descricao_categoria) values ('" & vCodigoEmpresa & "','" & Sql_Texto(txt_id_categoria.Text) & "','" & Sql_Texto(txt_descricao.Text) & "')"
                        ConexaoK.Execute(sql)
                    Else
                        sql = "update categoria_opcao set descricao_categoria = '" & Sql_Texto(txt_descricao.Text) & "' where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'"
                        ConexaoK.Execute(sql)
                    End If
                End With
            Catch

                MsgBox("Houve um erro ao salvar a categoria de opção no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Categoria()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Rotina_Excluir_Categoria()
        ' An empty code does nothing, since there is no record to delete.
        If txt_id_categoria.Text = "" Then
        Else
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbYesNo + vbQuestion, "Exclusão")
            If vPergunta = vbNo Then
                Rotina_Limpar_Categoria()
            Else
                Try
                    ' The ConexaoK delete runs first, inside its own Try. If it fails, only a
                    ' message is shown, and the Conexao delete below still runs.
                    ConexaoK.Execute("delete from categoria_opcao where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'")
                Catch
                    MsgBox("Houve um erro ao excluir a categoria de opção no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
                End Try
                Conexao.Execute("delete from categoria_opcao where id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'")
                Rotina_Limpar_Categoria()
            End If
        End If
    End Sub
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Categoria()
    End Sub
    Private Sub Rotina_Salvar_Categoria()
        ' The description must be filled in. The code may be blank, which means a new category.
        If txt_descricao.Text = "" Then
            MsgBox("Informe a descrição da categoria de opção.", MsgBoxStyle.Critical, "Erro.")
            txt_descricao.Focus()
        Else
            If txt_id_categoria.Text = "" Then
                TB = New Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Rows are sorted by the six-digit zero-padded code, so string order matches
                    ' numeric order and the last row holds the highest code.
                    .Open("Select * from categoria_opcao order by id_categoria", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
                    If .RecordCount > 0 Then
                        .MoveLast()
                        ' The text code is converted to a number and incremented, then padded
                        ' back. For example, a last row of "000041" becomes 42, then "000042".
                        txt_id_categoria.Text = TB.Fields("id_categoria").Value + 1
                        txt_id_categoria.Text = txt_id_categoria.Text.PadLeft(6, "0")
                    Else
                        ' An empty table starts numbering at "000001".
                        txt_id_categoria.Text = "000001"
                    End If
                    .Close()
                    ' The ConexaoK insert is attempted before the Conexao insert. A failure there
                    ' shows a message, but the Conexao row is still written.
                    If chk_salvar_welriza.Checked = True Then
                        sql = "insert into categoria_opcao (id_restaurante,id_categoria,descricao_categoria) values ('" & vCodigoEmpresa & "','" & Sql_Texto(txt_id_categoria.Text) & "','" & Sql_Texto(txt_descricao.Text) & "')"
                        Try
                            ConexaoK.Execute(sql)
                        Catch
                            MsgBox("Houve um erro ao salvar a categoria de opção no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
                        End Try
                    End If
                    sql = "insert into categoria_opcao (id_categoria,descricao_categoria) values ('" & Sql_Texto(txt_id_categoria.Text) & "','" & Sql_Texto(txt_descricao.Text) & "')"
                    Conexao.Execute(sql)
                    Rotina_Limpar_Categoria()
                End With
            Else
                ' With a typed code, the description is updated on ConexaoK for this restaurant
                ' first, then on Conexao by code alone.
                sql = "update categoria_opcao set descricao_categoria = '" & Sql_Texto(txt_descricao.Text) & "' where id_restaurante = '" & vCodigoEmpresa & "' and id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'"
                Try
                    ConexaoK.Execute(sql)
                Catch
                    MsgBox("Houve um erro ao salvar a categoria de opção no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
                End Try
                sql = "update categoria_opcao set descricao_categoria = '" & Sql_Texto(txt_descricao.Text) & "' where id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'"
                Conexao.Execute(sql)
                ' A typed code not stored yet is a new category under that code.
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                ' The three ? markers are filled in order by the array below: the code, the
                ' description, then the code again for the NOT EXISTS check. Because the update
                ' above has already run, this insert only adds a row when no row with that code
                ' exists yet.
                cmd.CommandText = "insert into categoria_opcao (id_categoria,descricao_categoria) select ?, ? from dual where not exists (select 1 from categoria_opcao where id_categoria = ?)"
                cmd.Execute(, New Object() {txt_id_categoria.Text, txt_descricao.Text, txt_id_categoria.Text})
                Rotina_Limpar_Categoria()
            End If
            ' Both branches end with the form cleared and focus on the code field, ready for the
            ' next entry.
            Rotina_Limpar_Categoria()
            txt_id_categoria.Focus()
        End If
    End Sub


    Private Sub txt_id_categoria_LostFocus(sender As Object, e As EventArgs) Handles txt_id_categoria.LostFocus
        If txt_id_categoria.Text = "" Then
        Else
            ' Codes are stored as six zero-padded characters, so the typed value is padded before
            ' lookup. For example, "7" becomes "000007".
            txt_id_categoria.Text = txt_id_categoria.Text.PadLeft(6, "0")
            TB = New Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from categoria_opcao where Id_categoria = '" & Sql_Texto(txt_id_categoria.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
                ' When nothing matches, the description is left as typed, so a new code can be
                ' entered with its description.
                If .RecordCount > 0 Then
                    .MoveFirst()
                    Rotina_Atualizar_Categoria()
                End If
                .Close()
            End With
        End If
    End Sub
    Private Sub Rotina_Atualizar_Categoria()
        ' Reads the current row of TB, so it must run only while TB is open and positioned, as
        ' txt_id_categoria_LostFocus ensures.
        txt_descricao.Text = TB.Fields("descricao_categoria").Value
    End Sub
    Private Sub txt_descricao_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao.LostFocus
        ' Descriptions are upper-cased when the field loses focus, so they are stored in capitals.
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Categoria()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' The search form opens as a child of frm_menu.
        frm_pesq_categoria_opcao.MdiParent = frm_menu
        frm_pesq_categoria_opcao.Show()
    End Sub

    Private Sub frm_cad_categoria_opcao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Function Sql_Texto(valor As String) As String
        ' Backslashes are doubled first and then single quotes are doubled, so a value can sit
        ' inside '...' in the SQL text. For example, O'Neil becomes O''Neil and a\b becomes a\\b.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
