''' <summary>
''' Lets the user pick a first and last product description and opens the sold-products report
''' viewer for that range. On load the product descriptions fill both combos and their text is
''' cleared. The report routine checks that both combos have text, shows the viewer inside the menu
''' form and closes itself. The viewer reads this form's controls, including two date pickers, when
''' it loads.
''' </summary>
Public Class frm_rel_produtos_vendidos

    Private Sub frm_rel_produtos_vendidos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F4, F5 and Esc call the same routines as the search, clear and exit buttons, so keys and
        ' buttons behave identically.
        If e.KeyCode = Keys.F4 Then 'Botão pesquisar
            Call Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then 'Botão limpar
            Call Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then 'Botão sair
            Me.Close()
        End If 'Fim do botões de funções 
    End Sub

    Private Sub frm_rel_produtos_vendidos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Carregar_Produtos()
        ' Clearing after the load leaves both combos blank, so the user has to choose a range.
        Call Rotina_Limpar_Relatorio()
    End Sub

    Private Sub Rotina_Limpar_Relatorio()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
    End Sub

    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount return the real row count; a server-side ADO
        ' cursor can return -1, which would skip the loop and leave the combos empty.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst() 'movo o cursor para o primeiro registro encontrado [funciona como o Dbfind.FindFirst]

            While TB.EOF = False 'faz o looping até o final do arquivo

                ' Each description goes into both combos in the query's alphabetical order, so the
                ' two lists hold the same entries.
                Call cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                Call cmb_produto_final.Items.Add(TB.Fields("descricao").Value)

                TB.MoveNext() 'movo o cursor para o próximo registro

            End While

        End If

        TB.Close()


    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close() 'Fecha o formulário
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar_Relatorio()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Gerar_Relatorio()
    End Sub

    Private Sub Rotina_Gerar_Relatorio()
        ' Only empty text is rejected; text typed into a combo that matches no product still
        ' passes and is used as a plain text bound.
        If cmb_produto_inicial.Text <> "" Then
            If cmb_produto_final.Text <> "" Then
                frm_rel_produtos_vendidos_mostra.MdiParent = frm_menu
                ' Show runs before Close so the viewer's Load can still read this form's combo and
                ' date values.
                frm_rel_produtos_vendidos_mostra.Show()
                Me.Close()
            Else
                MsgBox("Informe o produto final", MsgBoxStyle.Information, "Informação")
                cmb_produto_final.Focus()
            End If
        Else
            MsgBox("Informe o produto inicial.", MsgBoxStyle.Information, "Informação")
            cmb_produto_inicial.Focus()
        End If

    End Sub

End Class
