''' <summary>
''' Maintains "adicional" records, each stored as one produto_adicional row per category that has a
''' price, and edits them through a grid that lists every categoria_opcao row with an editable value
''' column. Loading or clearing the form rebuilds the grid from categoria_opcao, and a lookup by the
''' shared vPesquisa fills in the id, description and prices. Saving writes the rows to the Conexao
''' database and, when chk_salvar_welriza is checked, also to ConexaoK, scoped by vCodigoEmpresa.
''' Most methods reassign the shared TB recordset, so a value must be read from TB before any call
''' that reopens it. The local save must run first because it assigns the new id into txt_id_codigo,
''' and the second save reuses that id.
''' </summary>
Public Class frm_cad_adicional

    ''' <summary>
    ''' Limpar_Formulario_Produto already reloads the grid, so the categories are loaded twice on
    ''' open; each load clears the rows first, so no duplicates appear.
    ''' </summary>
    Private Sub frm_cad_adicional_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Limpar os Dados do Formulário
        Limpar_Formulario_Produto()

        ' Carrega Categorias
        Carregar_Categorias()

    End Sub


    ''' <summary>
    ''' Rebuilds the grid with one row per categoria_opcao in id order: column 0 holds the category
    ''' id, column 1 its description and column 2 an empty price. The save routines skip any
    ''' category whose price is empty, so nothing is saved for a category until a price is typed in.
    ''' </summary>
    Private Sub Carregar_Categorias()
        ' Clearing first discards any prices that were typed or loaded, so every caller that
        ' reloads the grid must fill the prices again afterwards.
        dbg_categorias.Rows.Clear()
        ' Replaces the shared TB, so any record a caller was reading from TB is gone once this
        ' method returns.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from categoria_opcao order by id_categoria", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                On Error Resume Next
                Dim Nova_Linha As New DataGridViewRow
                Nova_Linha.CreateCells(dbg_categorias)

                Nova_Linha.Cells(0).Value = TB.Fields!id_categoria.Value
                Nova_Linha.Cells(1).Value = TB.Fields!descricao_categoria.Value
                Nova_Linha.Cells(2).Value = ""
                dbg_categorias.Rows.Add(Nova_Linha)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ' Prepara um valor para ser usado dentro de aspas simples no SQL
    Private Function Texto_Sql(ByVal valor As Object) As String
        ' Nothing and DBNull both become an empty string, so the SQL receives '' for a missing
        ' value.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Doubles backslashes and single quotes so the value fits between quotes: O'Brien becomes
        ' O''Brien and a\b becomes a\\b.
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Limpar_Formulario_Produto()
        txt_id_codigo.Text = ""
        txt_descricao.Text = ""
        ' Whatever text the combo holds is written as venda_pausada on insert; "Sim" is
        ' substituted only when the combo is empty at the time of the remote save.
        cmb_venda_pausada_welriza.Text = "S"
        ' Rebuilding the grid also resets every price cell to empty.
        Carregar_Categorias()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_codigo_LostFocus(sender As Object, e As EventArgs) Handles txt_id_codigo.LostFocus
        ' não tem mais o focus
    End Sub

    'Rotina de Pesquisa  
    Public Sub Pesquisar_Adicional()
        ' Looks up the id held in the shared vPesquisa, which must be set before this public
        ' method is called. On a match the form is filled; on no match the user is told, and the
        ' id box is cleared and focused.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto_adicional where id_adicional = '" & Texto_Sql(vPesquisa) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Atualizar_Form_Produto()

        Else
            MsgBox("Cadastro não encontrado.", vbInformation, "Informação.")

            txt_id_codigo.Text = ""
            txt_id_codigo.Focus()
        End If
    End Sub

    Private Sub Atualizar_Form_Produto()
        ' The id and description must be read here, before Carregar_Categorias replaces TB with
        ' the category recordset.
        txt_id_codigo.Text = TB.Fields!id_adicional.Value
        txt_descricao.Text = TB.Fields!descricao_adicional.Value

        Carregar_Categorias()

        ' Reopens the same query by vPesquisa, giving one row per category the adicional is priced
        ' in; vPesquisa must still hold the id being shown.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto_adicional where id_adicional = '" & Texto_Sql(vPesquisa) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim Linha_Existente As DataGridViewRow = Nothing
                ' Compares as text so that a numeric id and a string id compare equal; if several
                ' grid rows match, the last one wins.
                For Each Linha_Grid As DataGridViewRow In dbg_categorias.Rows
                    If Convert.ToString(Linha_Grid.Cells(0).Value) = Convert.ToString(TB.Fields!id_categoria.Value) Then Linha_Existente = Linha_Grid
                Next
                If Linha_Existente IsNot Nothing Then
                    ' Format with "#0.00" gives two decimals in the current culture, so 3.5
                    ' becomes "3.50" or "3,50"; the save routines turn a comma back into a dot.
                    Linha_Existente.Cells(2).Value = Format(TB.Fields!valor_adicional.Value, "#0.00")
                    TB.MoveNext()
                    Continue Do
                End If
                ' Reached only for a category that has no row in the grid. A row is appended and
                ' its description is looked up by id; the description stays blank if that category
                ' is not in categoria_opcao.
                Dim Nova_Linha As New DataGridViewRow
                Nova_Linha.CreateCells(dbg_categorias)
                Nova_Linha.Cells(0).Value = TB.Fields!id_categoria.Value
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("select * from categoria_opcao where id_categoria = '" & Texto_Sql(TB.Fields!id_categoria.Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    Nova_Linha.Cells(1).Value = TBPESQ.Fields!descricao_categoria.Value
                End If
                Nova_Linha.Cells(2).Value = Format(TB.Fields!valor_adicional.Value, "#0.00")
                dbg_categorias.Rows.Add(Nova_Linha)
                TB.MoveNext()

            Loop

        End If

    End Sub


    'Rotina para Excluir Produto
    Private Sub Rotina_Excluir_Produto()
        ' Nothing happens when no record is loaded.
        If txt_id_codigo.Text <> "" Then

            ' On Yes, every produto_adicional row with this id is deleted locally, across all
            ' categories. On ConexaoK only the rows that also match vCodigoEmpresa are deleted,
            ' and then the form is cleared.
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")
            If vPergunta = vbNo Then
                ' Answering No also clears the form, discarding what was on screen.
                Limpar_Formulario_Produto()
            Else
                ' Excluir do Servidor Local
                Conexao.Execute("delete from produto_adicional where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "'")

                ' Excluir do EVREVO
                ConexaoK.Execute("delete from produto_adicional where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "'")

                Limpar_Formulario_Produto()
            End If

        End If

    End Sub

    ' Rotina Salvar Produto
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' The description is the only check made here; a save with no prices typed writes no rows.
        ' Local save, remote save and clearing must run in this order, because the local save
        ' produces the id the remote save uses and clearing wipes both the id and the prices.
        If txt_descricao.Text <> "" Then
            Salvar_Adicional_Local()
            Salvar_Adicional_No_Welriza()
            Limpar_Formulario_Produto()
        Else
            MsgBox("Informe a descrição do produto.", vbInformation, "Aviso.")
            txt_descricao.Focus()
        End If


    End Sub

    'Rotina Salvar Produto Local
    Private Sub Salvar_Adicional_Local()

        ' With an empty id box this query looks for id_adicional = '', so a new record takes the
        ' insert branch.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto_adicional where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 Then ' está inserindo um novo produto
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The new id is the last id in id_adicional order plus one, zero-padded to six digits:
            ' a last id of "000041" gives 41 + 1 = 42, which becomes "000042". An empty table
            ' starts at "000001".
            TBPESQ.Open("Select * from produto_adicional order by id_adicional", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveLast()
                txt_id_codigo.Text = TBPESQ.Fields!id_adicional.Value + 1
                txt_id_codigo.Text = txt_id_codigo.Text.PadLeft(6, "0")
            Else
                txt_id_codigo.Text = "000001"
            End If
            ' For each category with a price, an existing (id, category) row is updated, otherwise
            ' one is inserted. Categories whose price is empty or unset are skipped, so clearing a
            ' price leaves any stored row unchanged.
            For Linha As Integer = 0 To dbg_categorias.RowCount - 1
                If dbg_categorias.Rows(Linha).Cells(2).Value <> "" Then
                    TBAdicional = New ADODB.Recordset
                    TBAdicional.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBAdicional.Open("Select * from produto_adicional where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBAdicional.RecordCount = 0 Then
                        ' id_produto is written as an empty string and adicional_habilitado as
                        ' '1'; the comma-to-dot replace turns "3,50" into "3.50".
                        sql = "insert into produto_adicional(id_categoria,id_produto,id_adicional,descricao_adicional,valor_adicional,venda_pausada,adicional_habilitado) values ('" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'," & "'" & "','" & Texto_Sql(txt_id_codigo.Text) & "','" & Texto_Sql(txt_descricao.Text) & "','" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "','" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "','" & "1" & "')"
                        Conexao.Execute(sql)
                    Else
                        ' The local update changes only the description and the value;
                        ' venda_pausada keeps what was stored on insert.
                        sql = "update produto_adicional set descricao_adicional = '" & Texto_Sql(txt_descricao.Text) & "', valor_adicional = '" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "' where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'"
                        Conexao.Execute(sql)
                    End If
                    TBAdicional.Close()
                End If
            Next
        Else ' está atualizando um produto
            ' Same per-category upsert as the new-record branch, with the id already known.
            For Linha As Integer = 0 To dbg_categorias.RowCount - 1
                If dbg_categorias.Rows(Linha).Cells(2).Value <> "" Then
                    TBAdicional = New ADODB.Recordset
                    TBAdicional.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBAdicional.Open("Select * from produto_adicional where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBAdicional.RecordCount = 0 Then
                        sql = "insert into produto_adicional(id_categoria,id_produto,id_adicional,descricao_adicional,valor_adicional,venda_pausada,adicional_habilitado) values ('" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'," & "'" & "','" & Texto_Sql(txt_id_codigo.Text) & "','" & Texto_Sql(txt_descricao.Text) & "','" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "','" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "','" & "1" & "')"
                        Conexao.Execute(sql)
                    Else
                        sql = "update produto_adicional set descricao_adicional = '" & Texto_Sql(txt_descricao.Text) & "', valor_adicional = '" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "' where id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'"
                        Conexao.Execute(sql)
                    End If
                    TBAdicional.Close()
                End If
            Next

        End If

    End Sub

    'Rotina Salvar Produto no Welriza
    Private Sub Salvar_Adicional_No_Welriza()
        ' Runs only when chk_salvar_welriza is checked; otherwise only the local database is
        ' written.
        If chk_salvar_welriza.Checked = True Then
            ' An empty combo is replaced with "Sim" before it is written as venda_pausada.
            If cmb_venda_pausada_welriza.Text = "" Then
                cmb_venda_pausada_welriza.Text = "Sim"
            End If
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Every query in this method also filters on id_restaurante = vCodigoEmpresa, so rows
            ' of other companies with the same id are not read or changed.
            TB.Open("Select * from produto_adicional where id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "' and id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then ' está inserindo um novo produto
                ' Same upsert as the local save, except that the insert also writes id_restaurante
                ' and the update also sets venda_pausada.
                For Linha As Integer = 0 To dbg_categorias.RowCount - 1
                    If dbg_categorias.Rows(Linha).Cells(2).Value <> "" Then
                        TBAdicional = New ADODB.Recordset
                        TBAdicional.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBAdicional.Open("Select * from produto_adicional where id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "' and id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBAdicional.RecordCount = 0 Then
                            sql = "insert into produto_adicional(id_restaurante, id_categoria,id_produto,id_adicional,descricao_adicional,valor_adicional,venda_pausada,adicional_habilitado) values ('" & Texto_Sql(vCodigoEmpresa) & "', '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'," & "'" & "','" & Texto_Sql(txt_id_codigo.Text) & "','" & Texto_Sql(txt_descricao.Text) & "','" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "','" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "','" & "1" & "')"
                            ConexaoK.Execute(sql)
                        Else
                            sql = "update produto_adicional set descricao_adicional = '" & Texto_Sql(txt_descricao.Text) & "', valor_adicional = '" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "', venda_pausada = '" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "' where " & " id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "' and id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'"
                            ConexaoK.Execute(sql)
                        End If
                        TBAdicional.Close()
                    End If
                Next
            Else ' está atualizando um produto
                ' Identical per-category upsert for an id that already exists on ConexaoK.
                For Linha As Integer = 0 To dbg_categorias.RowCount - 1
                    If dbg_categorias.Rows(Linha).Cells(2).Value <> "" Then
                        TBAdicional = New ADODB.Recordset
                        TBAdicional.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBAdicional.Open("Select * from produto_adicional where id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "' and id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBAdicional.RecordCount = 0 Then
                            sql = "insert into produto_adicional(id_restaurante, id_categoria,id_produto,id_adicional,descricao_adicional,valor_adicional,venda_pausada,adicional_habilitado) values ('" & Texto_Sql(vCodigoEmpresa) & "', '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'," & "'" & "','" & Texto_Sql(txt_id_codigo.Text) & "','" & Texto_Sql(txt_descricao.Text) & "','" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "','" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "','" & "1" & "')"
                            ConexaoK.Execute(sql)
                        Else
                            sql = "update produto_adicional set descricao_adicional = '" & Texto_Sql(txt_descricao.Text) & "', valor_adicional = '" & Texto_Sql(Replace(dbg_categorias.Rows(Linha).Cells(2).Value, ",", ".")) & "', venda_pausada = '" & Texto_Sql(cmb_venda_pausada_welriza.Text) & "' where " & " id_restaurante = '" & Texto_Sql(vCodigoEmpresa) & "' and id_adicional = '" & Texto_Sql(txt_id_codigo.Text) & "' and id_categoria = '" & Texto_Sql(dbg_categorias.Rows(Linha).Cells(0).Value) & "'"
                            ConexaoK.Execute(sql)
                        End If
                        TBAdicional.Close()
                    End If
                Next

            End If

            ' Clears the form only when the remote save ran; bt_salvar_Click clears it again
            ' afterwards.
            Limpar_Formulario_Produto()
        End If
    End Sub


    'Rotina Chamada do Form Pesquisa Produto  
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Opens the search form as a child window of frm_menu.
        frm_pesq_prod_adicional.MdiParent = frm_menu
        frm_pesq_prod_adicional.Show()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Limpar_Formulario_Produto()
    End Sub

    ''' <summary>
    ''' The description is uppercased each time the box loses focus, for example when the save
    ''' button is clicked, so "bacon extra" is saved as "BACON EXTRA".
    ''' </summary>
    Private Sub txt_descricao_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao.LostFocus
        '---Converter Varchar para maiusculo
        txt_descricao.Text = txt_descricao.Text.ToUpper()
    End Sub


    'Rotina para Excluir Produto  
    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        ' Excluir
        Rotina_Excluir_Produto()
    End Sub

    Private Sub cmb_venda_pausada_welriza_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_venda_pausada_welriza.SelectedIndexChanged

    End Sub

    Private Sub txt_id_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_id_codigo.TextChanged

    End Sub
End Class
