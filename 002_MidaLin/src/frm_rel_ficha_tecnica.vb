''' <summary>
''' Lets the user choose a start and an end product description for the technical-sheet report, then
''' opens the viewer form. On load, both combo boxes are filled from the produto table in
''' description order and their text is cleared. F5 or the clear button clears them again, and
''' Escape or the exit button closes the form. Generating requires both texts to be non-empty. The
''' viewer then reads them straight from this form's default instance in its own Load.
''' </summary>
Public Class frm_rel_ficha_tecnica
    Private Sub frm_rel_ficha_tecnica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Produtos()
        Rotina_Limpar_Relatorio()
    End Sub

    Private Sub frm_rel_ficha_tecnica_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.F4) Then

        ElseIf (e.KeyCode = Keys.F5) Then
            Rotina_Limpar_Relatorio()
        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Limpar_Relatorio()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
    End Sub

    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount give the real row count that the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Each description goes into both lists, so the start and end are picked from the
                ' same alphabetical list.
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        ' TB is closed here so it can be reopened elsewhere.
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Relatorio()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Gerar_Relatorio()
    End Sub
    Private Sub Gerar_Relatorio()
        ' Only emptiness is checked, not order: a start that sorts after the end yields a report
        ' with no rows.
        If (Me.cmb_produto_inicial.Text <> "") Then
            If (Me.cmb_produto_final.Text <> "") Then
                frm_rel_ficha_tecnica_mostra.MdiParent = frm_menu
                ' Show runs the viewer's Load, which reads both combo texts before Me.Close below
                ' disposes this form.
                frm_rel_ficha_tecnica_mostra.Show()
                Me.Close()
            Else
                MsgBox("Informe o produto final", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "Informação")
                Me.cmb_produto_final.Focus()
            End If
        Else
            MsgBox("Informe o produto inicial.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "Informação")
            Me.cmb_produto_inicial.Focus()
        End If
    End Sub
End Class
