''' <summary>
''' Collects a supplier range for a report and opens frm_rel_fornecedores_mostra as an MDI child of
''' frm_menu. Load fills both range combos with every supplier's razao_social, in alphabetical
''' order. F4 or the search button opens the report, F5 or the clear button empties both combos,
''' Escape closes the form, and Enter moves focus to the next control.
''' </summary>
Public Class frm_rel_fornecedores

    Private Sub cmb_fornecedor_final_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_fornecedor_final.SelectedIndexChanged

    End Sub

    Private Sub frm_rel_fornecedores_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Gerar_Relatorio()

        frm_rel_fornecedores_mostra.MdiParent = frm_menu
        frm_rel_fornecedores_mostra.Show()
    End Sub

    Private Sub frm_rel_fornecedores_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into a Tab keystroke, so it advances focus instead of
        ' reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_fornecedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Fornecedor()
    End Sub

    Private Sub Carregar_Fornecedor()
        ' TB is replaced on each call and uses the shared Conexao; the client-side cursor makes
        ' RecordCount usable for the empty check.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False
                ' Each name goes into both lists, so start and end choose from the same ordered
                ' set.
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Relatorio()
    End Sub

    Private Sub Rotina_Limpar_Relatorio()
        ' Only the typed text is cleared; the loaded supplier lists stay in place.
        cmb_fornecedor_inicial.Text = ""
        cmb_fornecedor_final.Text = ""
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Gerar_Relatorio()
    End Sub
End Class
