' Maintains the familia table through a form whose keys and buttons save, delete, clear, search or
' close. Saving checks the app flag and description, then either assigns the next six-digit id and
' inserts, or inserts or updates the row for a typed id, over Conexao. When the checkbox is ticked
' it also upserts a copy over ConexaoK, keyed by vCodigoEmpresa. Leaving the id box pads it and
' loads any matching row into the fields through the shared recordset TB. Every statement is built
' as text with values passed through SqlTexto, and a completed save or delete clears the form.
Imports MySql.Data.MySqlClient

Public Class frm_cad_familia
    ''' <summary>
    ''' The function keys call the same routines as the buttons; F4 opens the search form the way
    ''' bt_pesquisar does, but leaves it where it opens.
    ''' </summary>
    Private Sub frm_cad_familia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar_Familia()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir_Familia()
        ElseIf e.KeyCode = Keys.F4 Then
            vOnde_Vou = ""
            frm_pesq_familia.MdiParent = frm_menu
            Call frm_pesq_familia.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Familia()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Limpar_Familia()
        txt_id_familia.Text = ""
        txt_descricao.Text = ""
        cmb_aparecer_APP.Text = ""
        cmb_porta.Text = ""
        chk_cadastrar_produto_welriza.Checked = False
    End Sub

    Private Sub frm_cad_familia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by Tab, so it moves focus to the next control and so
        ' also fires the LostFocus handlers below.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil and a\b becomes a\\b; Nothing gives an empty string.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Salvar_Familia()
        ' Writes all four columns, including the id that Rotina_Salvar_Familia has already put in
        ' the box.
        sql = "insert into familia (id_familia,descricao_familia,porta_saida,aparecer_app) values ('" & SqlTexto(txt_id_familia.Text) & "','" & SqlTexto(txt_descricao.Text) & "','" & SqlTexto(cmb_porta.Text) & "','" & SqlTexto(cmb_aparecer_APP.Text) & "')"
        Conexao.Execute(sql)
    End Sub

    Private Sub Alterar_Familia()
        ' The id is only the key here and is never changed.
        sql = "update familia set descricao_familia = '" & SqlTexto(txt_descricao.Text) & "', porta_saida = '" & SqlTexto(cmb_porta.Text) & "', aparecer_app = '" & SqlTexto(cmb_aparecer_APP.Text) & "' where id_familia = '" & SqlTexto(txt_id_familia.Text) & "'"
        Conexao.Execute(sql)
    End Sub


    ''' <summary>
    ''' Upserts the family over ConexaoK: it looks up the row for this company and id, inserts one
    ''' if none is found and otherwise updates the description and app flag. porta_saida is not sent
    ''' on this connection. Any exception is caught and shown as a message, so the calling save
    ''' still goes on to clear the form.
    ''' </summary>
    Private Sub SalvarFamiliaWelriza()
        Try
            ' The save to ConexaoK also needs vWelrizaHabilitado to be "1", not only the
            ' checkbox.
            If vWelrizaHabilitado = "1" Then
                TBK = New ADODB.Recordset
                ' A client-side cursor makes RecordCount return the real row count, which the
                ' test below relies on.
                TBK.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBK.Open("Select * from familia where id_restaurante = '" & SqlTexto(vCodigoEmpresa) & "' and id_familia = '" & SqlTexto(txt_id_familia.Text) & "'", ConexaoK, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBK.RecordCount = 0 Then ''se nao achar, insere
                    sql = "insert into familia (id_restaurante,id_familia,descricao_familia,aparecer_app) values ('" & SqlTexto(vCodigoEmpresa) & "','" & SqlTexto(txt_id_familia.Text) & "','" & SqlTexto(txt_descricao.Text) & "','" & SqlTexto(cmb_aparecer_APP.Text) & "')"
                    ConexaoK.Execute(sql)
                Else ''se ja foi cadastrado, dar Update
                    sql = "update familia set descricao_familia = '" & SqlTexto(txt_descricao.Text) & "', aparecer_app = '" & SqlTexto(cmb_aparecer_APP.Text) & "' where id_restaurante = '" & SqlTexto(vCodigoEmpresa) & "' and id_familia = '" & SqlTexto(txt_id_familia.Text) & "'"
                    ConexaoK.Execute(sql)
                End If
                TBK.Close()

            End If
        Catch
            MsgBox("Houve um erro ao salvar a familia no Welriza.", MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar_Familia()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Rotina_Excluir_Familia()
        ' An empty id means no record is loaded, so no prompt is shown.
        If txt_id_familia.Text = "" Then
            'não faz nada
        Else
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")
            If vPergunta = vbNo Then
                ' Answering No also clears the form.
                Call Rotina_Limpar_Familia()
            Else
                ' Deletes the local row first, then the ConexaoK copy. This runs whatever the
                ' checkbox or vWelrizaHabilitado say. If the first delete throws, the second
                ' never runs.
                Conexao.Execute("delete from familia where id_familia = '" & SqlTexto(txt_id_familia.Text) & "'")
                ConexaoK.Execute("delete from familia where id_restaurante = '" & SqlTexto(vCodigoEmpresa) & "' and id_familia = '" & SqlTexto(txt_id_familia.Text) & "'")
                Call Rotina_Limpar_Familia()
            End If
        End If

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Familia()
    End Sub

    ''' <summary>
    ''' The checks run in this order, app flag before description; the first that fails focuses its
    ''' control and leaves without saving or clearing.
    ''' </summary>
    Private Sub Rotina_Salvar_Familia()
        If cmb_aparecer_APP.Text = "" Then
            MsgBox("Informe se esta familia deverá aparecer no APP.", MsgBoxStyle.Critical, "Erro.")
            cmb_aparecer_APP.Focus()
            Exit Sub
        End If
        If txt_descricao.Text = "" Then
            MsgBox("Informe a descrição da familia.", MsgBoxStyle.Critical, "Erro.")
            txt_descricao.Focus()
            Exit Sub
        End If
        If txt_id_familia.Text = "" Then ''inclusao
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Reads every row just to reach the last one in id_familia order.
            TB.Open("Select * from familia order by id_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then ''se houver registros, buscar o ultimo
                TB.MoveLast()
                ' The last id plus one, then padded: a last id of 41 gives 42, then 000042.
                txt_id_familia.Text = TB.Fields("id_familia").Value + 1 ''atribuir proximo codigo
                txt_id_familia.Text = txt_id_familia.Text.PadLeft(6, "0")
            Else
                txt_id_familia.Text = "000001" ''se nao houver registro, inicia por 000001
            End If
            TB.Close()
            Call Salvar_Familia()

            ' The Welriza copy is sent only after the local insert has run, and only when the
            ' checkbox is ticked.
            If chk_cadastrar_produto_welriza.Checked = True Then Call SalvarFamiliaWelriza()
        Else ''alteracao
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' A typed id that matches no row is inserted with that id rather than rejected.
            TB.Open("Select * from familia where id_familia = '" & SqlTexto(txt_id_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                Call Salvar_Familia()
            Else
                Call Alterar_Familia()
            End If
            TB.Close()
            If chk_cadastrar_produto_welriza.Checked = True Then Call SalvarFamiliaWelriza()
        End If
        ' Clearing also unticks the Welriza checkbox, so it must be ticked again for each save.
        Call Rotina_Limpar_Familia()
        txt_id_familia.Focus()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        vOnde_Vou = ""
        frm_pesq_familia.MdiParent = frm_menu
        Call frm_pesq_familia.Show()
        ' The position is set after Show, placing the search form at 100,100 inside the MDI
        ' parent.
        frm_pesq_familia.Location = New Point(100, 100)
    End Sub

    Private Sub txt_id_familia_LostFocus(sender As Object, e As EventArgs) Handles txt_id_familia.LostFocus
        If txt_id_familia.Text = "" Then
            ''nao faz nada
        Else
            ' Pads to six digits first so the lookup matches stored ids, e.g. 7 becomes 000007.
            txt_id_familia.Text = txt_id_familia.Text.PadLeft(6, "0")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from familia where id_familia = '" & SqlTexto(txt_id_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no row matches, the fields keep whatever was typed.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Rotina_Atualizar_Familia()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the current row of the shared TB, so it must run while TB is open and positioned, as
    ''' in txt_id_familia_LostFocus. It leaves the id and the checkbox untouched.
    ''' </summary>
    Private Sub Rotina_Atualizar_Familia()
        txt_descricao.Text = TB.Fields("descricao_familia").Value
        cmb_porta.Text = TB.Fields("porta_saida").Value
        cmb_aparecer_APP.Text = TB.Fields("aparecer_app").Value
    End Sub

    Private Sub txt_descricao_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao.LostFocus
        ' Uppercasing happens only when the box is left; saving with F2 while the box still has
        ' focus sends the text as typed.
        txt_descricao.Text = txt_descricao.Text.ToUpper()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Familia()
    End Sub

    ''' <summary>
    ''' Deletes only the ConexaoK copy for this company and id, and the local row stays. It uses the
    ''' same prompt, and the same clearing on No, as Rotina_Excluir_Familia.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_id_familia.Text = "" Then
            'não faz nada
        Else
            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbQuestion + vbYesNo, "Exclusão")
            If vPergunta = vbNo Then
                Call Rotina_Limpar_Familia()
            Else
                ConexaoK.Execute("delete from familia where id_restaurante = '" & SqlTexto(vCodigoEmpresa) & "' and id_familia = '" & SqlTexto(txt_id_familia.Text) & "'")
                Call Rotina_Limpar_Familia()
            End If
        End If
    End Sub

    Private Sub frm_cad_familia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the exact string Sim shows the Welriza checkbox and this remote-only delete button.
        If wUsa_Welriza = "Sim" Then
            chk_cadastrar_produto_welriza.Visible = True
            Button1.Visible = True
        Else
            chk_cadastrar_produto_welriza.Visible = False
            Button1.Visible = False
        End If
        Call Rotina_Limpar_Familia()
    End Sub
End Class
