''' <summary>
''' Maintains the restaurant's card types, each identified only by its description. F2 or Salvar
''' inserts the description unless this restaurant already has it, F3 or Excluir deletes it after
''' confirmation, and F4 or Pesquisar opens the search form. Every statement goes through
''' Novo_Comando, which binds the values in order to the "?" marks.
''' </summary>
Public Class frm_cad_tipo_cartao

    ' Card types the restaurant accepts in the online ordering (Evrevo): table tp_cartao of ConexaoK,
    ' one row per id_restaurante (vCodigoEmpresa) and descricao_tp_cartao. frm_pesq_tp_cartao lists
    ' them and writes the chosen one back into txt_descricao.

    Private Sub frm_cad_tipo_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar_Tipo_Cartao()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir_Tipo_Cartao()
        ElseIf e.KeyCode = Keys.F4 Then
            Call Abrir_Pesquisa()
        ElseIf e.KeyCode = Keys.F5 Then
            txt_descricao.Text = ""
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Function Novo_Comando(texto As String, ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Each value becomes a varchar input parameter sized to its length, with a minimum of
            ' 1 so an empty string still gets a valid size; for example, "Visa" gets size 4.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd

    End Function

    Private Sub Rotina_Salvar_Tipo_Cartao()

        If txt_descricao.Text <> "" Then

            Try
                TBK = New ADODB.Recordset
                ' A client-side cursor gives an exact RecordCount, and the duplicate check below
                ' relies on it.
                TBK.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBK.Open(Novo_Comando("Select * from tp_cartao where id_restaurante = ? and descricao_tp_cartao = ?", vCodigoEmpresa, txt_descricao.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The description is the whole record, so one already there is left as it is.
                If TBK.RecordCount = 0 Then
                    ' The insert runs only when no row matched both the restaurant and the exact
                    ' description.
                    Novo_Comando("insert into tp_cartao (id_restaurante,descricao_tp_cartao) values (?,?)", vCodigoEmpresa, txt_descricao.Text).Execute()
                End If

                ' This clearing is reached only when no exception was raised, so after a failure
                ' the typed description stays for another try.
                txt_descricao.Text = ""
                txt_descricao.Focus()
            Catch
                MsgBox("Houve um erro ao salvar o tipo de cartão no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
            End Try

        Else

            MsgBox("Informe a descrição do tipo de cartão.", vbCritical, "Erro.")
            txt_descricao.Focus()

        End If

    End Sub

    Private Sub Rotina_Excluir_Tipo_Cartao()

        If txt_descricao.Text <> "" Then

            vPergunta = MsgBox("Deseja realmente excluir este registro?", vbYesNo + vbQuestion, "Exclusão")

            ' Any answer other than No goes ahead with the delete.
            If vPergunta <> vbNo Then
                Try
                    ' Only an exact description match for this restaurant is removed; if nothing
                    ' matches, the delete succeeds silently.
                    Novo_Comando("delete from tp_cartao where id_restaurante = ? and descricao_tp_cartao = ?", vCodigoEmpresa, txt_descricao.Text).Execute()
                Catch
                    MsgBox("Houve um erro ao excluir o tipo de cartão no Evrevo. Tente novamente em instantes.", MsgBoxStyle.Critical, "Erro")
                End Try
            End If

            ' The field is cleared in every case: after a confirmed delete, after a refusal, and
            ' after a failed delete.
            txt_descricao.Text = ""

        End If

    End Sub

    Private Sub Abrir_Pesquisa()

        ' The search form's default instance opens as an MDI child of frm_menu.
        frm_pesq_tp_cartao.MdiParent = frm_menu
        frm_pesq_tp_cartao.Show()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar_Tipo_Cartao()

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir_Tipo_Cartao()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Call Abrir_Pesquisa()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        txt_descricao.Text = ""

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
