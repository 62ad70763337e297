''' <summary>
''' Takes a customer id and a credit amount to add, looks the customer up in the cliente table, then
''' hands the amounts to the cashier form. The id's LostFocus lookup fills the name and
''' current-credit labels. Save requires a filled name label, and any edit to the id clears it, so a
''' new lookup must happen before saving. On save, the id and the current, added and new credit go
''' into shared variables. Only the added amount is written to frm_cad_caixa's subtotal and total.
''' Keys: F2 saves, F5 clears, Esc closes, and Enter moves to the next control.
''' </summary>
Public Class frm_cad_caixa_informar_cliente

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        txt_id_cliente.Text = ""
        lbl_nome_cliente.Text = ""
        lbl_credito_atual.Text = "0,00"
        txt_valor_credito.Text = "0,00"
    End Sub

    Private Sub txt_id_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_id_cliente.LostFocus
        If txt_id_cliente.Text <> "" Then
            ' Pads to the six characters the query parameter declares, e.g. "42" becomes "000042".
            txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0")
            ' TB is a shared module-level recordset, so an open one from elsewhere is closed
            ' before it is replaced.
            If mod_variavel.TB IsNot Nothing AndAlso mod_variavel.TB.State = ADODB.ObjectStateEnum.adStateOpen Then mod_variavel.TB.Close()
            mod_variavel.TB = New ADODB.Recordset
            ' A client-side cursor gives a real row count for the RecordCount test below.
            mod_variavel.TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conexao
            Cmd.CommandText = "Select * from cliente where id_cliente = ?"
            Cmd.Parameters.Append(Cmd.CreateParameter("id_cliente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 6, txt_id_cliente.Text))
            mod_variavel.TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If mod_variavel.TB.RecordCount > 0 Then
                Call mod_variavel.TB.MoveFirst()
                ' The labels are reset before reading so that any field read skipped by the error
                ' handler below leaves a blank name or "0,00".
                lbl_nome_cliente.Text = ""
                lbl_credito_atual.Text = "0,00"
                On Error Resume Next
                lbl_nome_cliente.Text = mod_variavel.TB.Fields("razao_social").Value
                lbl_credito_atual.Text = Format(mod_variavel.TB.Fields("valor_credito").Value, "#0.00")
            Else
                lbl_nome_cliente.Text = ""
                lbl_credito_atual.Text = "0,00"
            End If
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' Needs a name from a successful lookup, not just a typed id.
        If txt_id_cliente.Text <> "" And lbl_nome_cliente.Text <> "" Then
            Dim wValorInformado As Double
            If Double.TryParse(txt_valor_credito.Text, wValorInformado) AndAlso wValorInformado > 0 Then
                wCodigo_Cliente = txt_id_cliente.Text
                ' Example: current credit 10,00 plus 25,00 entered gives wCredito_Novo 35,00,
                ' while the cashier form receives only 25,00.
                wCredito_Atual = CDbl(lbl_credito_atual.Text)
                wCredito_Acrescentar = CDbl(txt_valor_credito.Text)
                wCredito_Novo = wCredito_Atual + wCredito_Acrescentar
                frm_cad_caixa.txt_valor_sub_total.Text = Format(wCredito_Acrescentar, "#0.00")
                frm_cad_caixa.txt_valor_total.Text = Format(wCredito_Acrescentar, "#0.00")
                Me.Close()
            Else
                MsgBox("Informe o valor a ser adicionado ao cartão.", vbInformation, "Informação.")
                txt_valor_credito.Focus()
            End If
        Else
            MsgBox("Informe o cartão a ser consultado.", vbInformation, "Informação.")
            txt_id_cliente.Focus()
        End If
    End Sub

    Private Sub frm_cad_caixa_informar_cliente_Load(sender As Object, e As EventArgs) Handles Me.Load
        txt_id_cliente.Text = ""
        lbl_nome_cliente.Text = ""
        txt_valor_credito.Text = "0,00"
        lbl_credito_atual.Text = "0,00"
        ' Resets the shared values so that closing without saving leaves an empty code and zero
        ' amounts.
        wCodigo_Cliente = ""
        wCredito_Atual = 0
        wCredito_Acrescentar = 0
        wCredito_Novo = 0
    End Sub

    Private Sub txt_valor_credito_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_credito.LostFocus
        If txt_valor_credito.Text <> "" Then
            Dim Valor As Double
            If Double.TryParse(txt_valor_credito.Text, Valor) Then
                ' Reformats valid input to two decimals in the current culture, e.g. "5" becomes
                ' "5,00" or "5.00". Text that does not parse falls back to "0,00".
                txt_valor_credito.Text = Valor.ToString("#0.00")
            Else
                txt_valor_credito.Text = "0,00"
            End If
        Else
            txt_valor_credito.Text = "0,00"
        End If
    End Sub


    Private Sub frm_cad_caixa_informar_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the customer registration form without blocking this one.
        frm_cad_cliente.Show()
    End Sub

    Private Sub txt_id_cliente_TextChanged(sender As Object, e As EventArgs) Handles txt_id_cliente.TextChanged
        ' Invalidates the previous lookup as soon as the id is edited.
        lbl_nome_cliente.Text = ""
        lbl_credito_atual.Text = "0,00"
    End Sub

    Private Sub frm_cad_caixa_informar_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marks the Enter key as handled and sends Tab in its place, so Enter moves focus
            ' forward.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
