''' <summary>
''' Sets or clears a block flag on rows of the mesa table by writing 'Sim' or 'Nao' to its cdb
''' column. It acts on one code typed in the text box, or on all rows when the box is empty. The
''' code is normalised when the box loses focus. Single-row updates go through a parameterised ADODB
''' command on the shared Conexao connection. All-row updates run straight on that connection after
''' a Yes/No prompt.
''' </summary>
Public Class frm_cad_bloq_lib_comanda
    Private Sub txt_cod_comanda_TextChanged(sender As Object, e As EventArgs) Handles txt_cod_comanda.TextChanged

    End Sub

    Private Sub txt_cod_comanda_LostFocus(sender As Object, e As EventArgs) Handles txt_cod_comanda.LostFocus
        ' Trim removes only carriage returns and line feeds at either end, so surrounding spaces
        ' are kept.
        txt_cod_comanda.Text = txt_cod_comanda.Text.Trim(ControlChars.Cr, ControlChars.Lf)
        If txt_cod_comanda.Text <> "" Then
            ' Left-pads short codes with zeros, so "7" becomes "0007". Codes of four or more
            ' characters stay unchanged, since PadLeft never truncates.
            txt_cod_comanda.Text = txt_cod_comanda.Text.PadLeft(4, "0"c)
        End If
    End Sub

    Private Sub frm_cad_bloq_lib_comanda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The typed code is bound to the single ? placeholder as a varchar of up to 255 characters, so
    ''' it is passed as data and not spliced into the SQL text.
    ''' </summary>
    Private Sub Executar_Comanda(ByVal vSql As String, ByVal vIdMesa As String)
        Dim vCmd As New ADODB.Command
        vCmd.ActiveConnection = Conexao
        vCmd.CommandText = vSql
        vCmd.Parameters.Append(vCmd.CreateParameter("id_mesa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vIdMesa))
        vCmd.Execute()
    End Sub

    Private Sub Bt_Liberar_Click(sender As Object, e As EventArgs) Handles Bt_Liberar.Click
        ' An empty box acts on every card.
        If txt_cod_comanda.Text = "" Then
            vPergunta = MsgBox("Deseja liberar as comandas diárias já bloqueadas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Informação.")
            If vPergunta = vbNo Then
                Exit Sub
            End If
            Conexao.Execute("update mesa set cdb = 'Nao'")
            MsgBox("Comandas liberadas.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        ' A code that matches no id_mesa updates nothing, yet the success message below still
        ' appears.
        Executar_Comanda("update mesa set cdb = 'Nao' where id_mesa = ?", txt_cod_comanda.Text)
        MsgBox("Comanda liberada.", MsgBoxStyle.Information, "Informação.")
    End Sub

    Private Sub Bt_Bloquear_Click(sender As Object, e As EventArgs) Handles Bt_Bloquear.Click
        If txt_cod_comanda.Text = "" Then
            vPergunta = MsgBox("Deseja bloquear todas as comandas na data de hoje?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Informação.")
            If vPergunta = vbNo Then
                Exit Sub
            End If
            Conexao.Execute("update mesa set cdb = 'Sim'")
            MsgBox("Comandas bloqueadas.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        ' As with release, the code is matched exactly as it stands in the box.
        Executar_Comanda("update mesa set cdb = 'Sim' where id_mesa = ?", txt_cod_comanda.Text)
        MsgBox("Comanda bloqueada.", MsgBoxStyle.Information, "Informação.")

    End Sub
End Class
