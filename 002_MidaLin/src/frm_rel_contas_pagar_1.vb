' Builds an accounts-payable report filter form. On load, the two supplier combo boxes are filled
' from the supplier table. F4 or the search button opens one of two display forms as MDI children
' of frm_menu, chosen by the status text. F5 or the clear button empties the three filters, Escape
' or the exit button closes the form, and Enter acts like Tab.
Imports ADODB
Public Class frm_rel_contas_pagar_1
    Private Sub frm_rel_contas_pagar_1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_contas_pagar_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and replaced by a Tab keystroke, so it moves focus to the next
        ' field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_contas_pagar_1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Carregar_Fornecedor()

    End Sub

    Private Sub Carregar_Fornecedor()
        ' TB is a recordset declared elsewhere; it is replaced here and closed at the end.
        TB = New ADODB.Recordset
        With TB
            ' A client-side cursor makes RecordCount a real count; a server cursor can report -1,
            ' which would leave both lists empty.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If .RecordCount > 0 Then
                .MoveFirst()

                While TB.EOF = False
                    ' Both combos receive the same names in razao_social order, so the start and
                    ' end of a supplier range come from one sorted list.
                    cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                    cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)

                    .MoveNext()
                End While
            End If
            .Close()

        End With

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar_Relatorio()
    End Sub

    Private Sub Rotina_Limpar_Relatorio()
        cmb_fornecedor_inicial.Text = ""
        cmb_fornecedor_final.Text = ""
        cmb_status.Text = ""
    End Sub

    Private Sub Rotina_Gerar_Relatorio()
        ' Only the exact text "Pago" opens the paid-accounts form; any other status, including
        ' empty, opens the general one.
        If cmb_status.Text = "Pago" Then
            frm_rel_contas_pagar_1_mostra_pagos.MdiParent = frm_menu
            frm_rel_contas_pagar_1_mostra_pagos.Show()
        Else
            frm_rel_contas_pagar_1_mostra.MdiParent = frm_menu
            frm_rel_contas_pagar_1_mostra.Show()
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Gerar_Relatorio()
    End Sub
End Class
