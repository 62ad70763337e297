''' <summary>
''' Holds a set of payment-type money fields, reformats each to two decimal places when it loses
''' focus, and hands the close action to frm_cad_caixa's Rotina_BT_Fechar_Caixa. All formatting runs
''' on focus loss, and the form's Enter-to-Tab handling is what usually moves focus between fields,
''' so pressing Enter both advances and normalizes the field just left. No field values are read or
''' stored here; they stay in the text boxes.
''' </summary>
Public Class frm_caixa_confirma_valor


    ''' <summary>
    ''' The other form's routine runs first and this form closes afterwards; if that routine throws,
    ''' Me.Close is never reached and this form stays open.
    ''' </summary>
    Private Sub bt_fechar_caixa_Click(sender As Object, e As EventArgs) Handles bt_fechar_caixa.Click
        frm_cad_caixa.Rotina_BT_Fechar_Caixa()
        Me.Close()
    End Sub

#Region "TROCAS VIRGULAS POR PONTOS"
    ''' <summary>
    ''' Nothing happens while typing, so a field can hold unformatted or non-numeric text until it
    ''' loses focus.
    ''' </summary>
    Private Sub txt_valor_dinheiro_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_dinheiro.TextChanged

    End Sub

    ''' <summary>
    ''' The "#0.00" format has no group separator and always keeps one integer digit. On a
    ''' comma-decimal system "1234,5" is shown as "1234,50", ",5" as "0,50", and "7" as "7,00".
    ''' </summary>
    Private Sub txt_valor_dinheiro_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_dinheiro.LostFocus

        If IsNumeric(txt_valor_dinheiro.Text) Then
            ' The String-to-Double conversion follows the current culture, so "12,5" becomes 12.5
            ' and is shown as "12,50" on a comma-decimal system. The same pattern repeats for every
            ' value field below.
            Dim Valor As Double = txt_valor_dinheiro.Text
            txt_valor_dinheiro.Text = Valor.ToString("#0.00")
        Else
            ' An empty or non-numeric field is reset to zero, so the field is never left blank or
            ' unreadable when the operator leaves it.
            txt_valor_dinheiro.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_cheque_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cheque.TextChanged

    End Sub

    ''' <summary>
    ''' This has the same normalization as the cash field, so the cheque value is either a
    ''' two-decimal number or zero once focus leaves it.
    ''' </summary>
    Private Sub txt_valor_cheque_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cheque.LostFocus

        If IsNumeric(txt_valor_cheque.Text) Then
            Dim Valor As Double = txt_valor_cheque.Text
            txt_valor_cheque.Text = Valor.ToString("#0.00")
        Else
            txt_valor_cheque.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_cartao_debito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_debito.TextChanged

    End Sub

    Private Sub txt_valor_cartao_debito_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cartao_debito.LostFocus

        If IsNumeric(txt_valor_cartao_debito.Text) Then
            Dim Valor As Double = txt_valor_cartao_debito.Text
            txt_valor_cartao_debito.Text = Valor.ToString("#0.00")
        Else
            txt_valor_cartao_debito.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_cartao_credito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_credito.TextChanged

    End Sub

    ''' <summary>
    ''' Each value field has its own copy of this handler, so a change to the format must be
    ''' repeated in all eight LostFocus handlers to keep them consistent.
    ''' </summary>
    Private Sub txt_valor_cartao_credito_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cartao_credito.LostFocus

        If IsNumeric(txt_valor_cartao_credito.Text) Then
            Dim Valor As Double = txt_valor_cartao_credito.Text
            txt_valor_cartao_credito.Text = Valor.ToString("#0.00")
        Else
            txt_valor_cartao_credito.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_ticket_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_ticket.TextChanged

    End Sub

    Private Sub txt_valor_ticket_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_ticket.LostFocus

        If IsNumeric(txt_valor_ticket.Text) Then
            Dim Valor As Double = txt_valor_ticket.Text
            txt_valor_ticket.Text = Valor.ToString("#0.00")
        Else
            txt_valor_ticket.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_app_delivery_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_app_delivery.TextChanged

    End Sub

    Private Sub txt_valor_app_delivery_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_app_delivery.LostFocus

        If IsNumeric(txt_valor_app_delivery.Text) Then
            Dim Valor As Double = txt_valor_app_delivery.Text
            txt_valor_app_delivery.Text = Valor.ToString("#0.00")
        Else
            txt_valor_app_delivery.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_assina_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_assina.TextChanged

    End Sub

    Private Sub txt_valor_assina_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_assina.LostFocus

        If IsNumeric(txt_valor_assina.Text) Then
            Dim Valor As Double = txt_valor_assina.Text
            txt_valor_assina.Text = Valor.ToString("#0.00")
        Else
            txt_valor_assina.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_sangria_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_sangria.TextChanged

    End Sub

    ''' <summary>
    ''' Like the other fields, the sangria field only ever shows a two-decimal number or zero after
    ''' the operator leaves it.
    ''' </summary>
    Private Sub txt_valor_sangria_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_sangria.LostFocus

        If IsNumeric(txt_valor_sangria.Text) Then
            Dim Valor As Double = txt_valor_sangria.Text
            txt_valor_sangria.Text = Valor.ToString("#0.00")
        Else
            txt_valor_sangria.Text = "0,00"
        End If

    End Sub
    Private Sub txt_valor_entrada_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_entrada.TextChanged

    End Sub

    Private Sub txt_valor_entrada_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_entrada.LostFocus

        If IsNumeric(txt_valor_entrada.Text) Then
            Dim Valor As Double = txt_valor_entrada.Text
            txt_valor_entrada.Text = Valor.ToString("#0.00")
        Else
            txt_valor_entrada.Text = "0,00"
        End If

    End Sub


#End Region

    ''' <summary>
    ''' The load handler is empty, so the fields start with whatever text the designer gives them
    ''' until each one first loses focus.
    ''' </summary>
    Private Sub frm_caixa_confirma_valor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' A form-level KeyPress only sees keys typed into child controls when KeyPreview is enabled on
    ''' the form.
    ''' </summary>
    Private Sub frm_caixa_confirma_valor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key handled keeps the Return key from reaching the focused control, so
            ' it is consumed here instead.
            e.Handled = True
            ' Sending Tab moves focus to the next control in tab order, which raises LostFocus on
            ' the field being left and so triggers its formatting.
            SendKeys.Send("{TAB}")
        End If
    End Sub


End Class
