Public Class frm_cad_caixa_observacao_mesa

    ' The note of the table or tab open in the cashier (mesa.observacao of frm_cad_caixa.txt_comanda).
    ' The cashier shows it when the tab is loaded; closing or cancelling the table clears it.

    Private Sub frm_cad_caixa_observacao_mesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Call Salvar_Observacao()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_caixa_observacao_mesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl_mesa.Text = "Mesa/Comanda: " & Numero_Mesa()

        ' A recordset of its own: the cashier opens this dialog while it is reading the shared ones.
        Dim TBMesa As New ADODB.Recordset
        TBMesa.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBMesa.Open(Novo_Comando("Select * from mesa where id_mesa = ?", Numero_Mesa()), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBMesa.RecordCount > 0 Then
            TBMesa.MoveFirst()
            txt_observacao.Text = TBMesa.Fields("observacao").Value
        Else
            txt_observacao.Text = ""
        End If

        txt_observacao.SelectionStart = txt_observacao.Text.Length

    End Sub

    ''' <summary>
    ''' Tables are stored with four digits, so "7" is the table "0007"; a phone number stays as it is.
    ''' </summary>
    Private Function Numero_Mesa() As String

        Return frm_cad_caixa.txt_comanda.Text.PadLeft(4, "0")

    End Function

    Private Function Novo_Comando(texto As String, ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd

    End Function

    Private Sub Salvar_Observacao()

        Novo_Comando("update mesa set observacao = ? where id_mesa = ?", txt_observacao.Text, Numero_Mesa()).Execute()
        Me.Close()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Salvar_Observacao()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
