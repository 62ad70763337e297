Public Class frm_pesq_comanda_por_nome_indexar

    ' Links a table/tab to a customer name (mesa.nome_cliente), the name frm_pesq_comanda_por_nome
    ' finds the tab by. The cashier writes the same column when it opens a tab and clears it when the
    ' tab is closed.

    Private Sub frm_pesq_comanda_por_nome_indexar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Call Vincular_Comanda()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_pesq_comanda_por_nome_indexar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_pesq_comanda_por_nome_indexar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txt_comanda.Text = ""
        txt_nome.Text = ""

    End Sub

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
    ''' Returns the mesa row of the tab in txt_comanda (padded to four digits, as tabs are stored),
    ''' or an empty recordset.
    ''' </summary>
    Private Function Consultar_Mesa() As ADODB.Recordset

        txt_comanda.Text = txt_comanda.Text.PadLeft(4, "0")

        ' A recordset of its own: this dialog opens over forms that use the shared ones.
        Dim TBMesa As New ADODB.Recordset
        TBMesa.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBMesa.Open(Novo_Comando("Select * from mesa where id_mesa = ?", txt_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Return TBMesa

    End Function

    Private Sub txt_comanda_LostFocus(sender As Object, e As EventArgs) Handles txt_comanda.LostFocus

        If txt_comanda.Text <> "" Then

            Dim TBMesa As ADODB.Recordset = Consultar_Mesa()
            If TBMesa.RecordCount > 0 Then
                TBMesa.MoveFirst()
                txt_nome.Text = TBMesa.Fields("nome_cliente").Value
            Else
                MsgBox("Mesa/comanda não cadastrada.", MsgBoxStyle.Information, "Informação.")
                txt_comanda.Text = ""
                txt_comanda.Focus()
            End If

        End If

    End Sub

    Private Sub Vincular_Comanda()

        If txt_comanda.Text <> "" Then

            If Consultar_Mesa().RecordCount > 0 Then
                Novo_Comando("update mesa set nome_cliente = ? where id_mesa = ?", txt_nome.Text, txt_comanda.Text).Execute()
                txt_comanda.Text = ""
                txt_nome.Text = ""
            Else
                MsgBox("Mesa/comanda não cadastrada.", MsgBoxStyle.Information, "Informação.")
            End If

        Else

            MsgBox("Informe a mesa/comanda.", MsgBoxStyle.Information, "Informação.")

        End If

        txt_comanda.Focus()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Vincular_Comanda()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
