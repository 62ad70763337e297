' Lets the user pick a first and last client name from two combo boxes filled from the cliente
' table, then opens the report viewer as a child of frm_menu. Keys mirror the buttons: F4
' generates, F5 clears, Esc closes, and Enter acts as Tab. The viewer reads both combo texts
' through this form's default instance, so they must be set before generating.
#Region "IMPORTAÇÕES"

Imports ADODB

#End Region

Public Class frm_rel_clientes

#Region "KEY DOWN"

    Private Sub frm_rel_clientes_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F4 Then

            Rotina_Gerar_Relatorio()

        ElseIf e.KeyCode = Keys.F5 Then

            Rotina_Limpar_Relatorio()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

#End Region

#Region "ROTINA GERAR RELATÓRIO"

    Private Sub Rotina_Gerar_Relatorio()

        ' The viewer's Load builds its filter from this form's combo texts and then closes this
        ' form.
        frm_rel_clientes_mostra.MdiParent = frm_menu
        frm_rel_clientes_mostra.Show()

    End Sub

#End Region

#Region "KEY PRESS"

    Private Sub frm_rel_clientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter is swallowed and replaced by a Tab keystroke, so it moves focus instead of acting
        ' on the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

#End Region

#Region "LOAD"

    Private Sub frm_rel_clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Carregar_Clientes()

    End Sub

#End Region

#Region "CARREGANDO CLIENTES"

    Private Sub Carregar_Clientes()

        TB = New Recordset

        ' A client-side cursor makes RecordCount return the real row count rather than -1.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from cliente order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While TB.EOF = False

                ' Each name goes into both lists, so both bounds are chosen from the same set.
                cmb_fornecedor_inicial.Items.Add(TB.Fields.Item("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields.Item("razao_social").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

#End Region

#Region "Botão Sair"

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

#End Region

#Region "BOTÃO LIMPAR"

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        Rotina_Limpar_Relatorio()

    End Sub

#End Region

#Region "ROTINA LIMPAR RELÀTORIO"

    Private Sub Rotina_Limpar_Relatorio()

        ' Only the typed text is cleared; the loaded names stay in the lists.
        cmb_fornecedor_inicial.Text = ""
        cmb_fornecedor_final.Text = ""

    End Sub

#End Region

#Region "BOTÃO PESQUISAR"

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Rotina_Gerar_Relatorio()

    End Sub

#End Region

End Class
