' Payment-amount fields on the cashier form and the table-closing step. Each amount box filters
' keystrokes through SoNumeros and, on losing focus, turns dots into commas, formats the value to
' two decimals (empty becomes "0,00") and calls Calcular_Soma. A positive card amount can show the
' card panel labelled debit or credit. Fechar_Mesa pauses Timer1, blocks change without cash, then
' runs the closing routines, resets the delivery fields, clears the table view when no table is
' open and reloads it in the chosen layout.
Imports System.Threading

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Private Sub txt_valor_cartao_debito_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_cartao_debito.LostFocus
        txt_valor_cartao_debito.Text = Replace(txt_valor_cartao_debito.Text, ".", ",")
        If txt_valor_cartao_debito.Text <> "" Then
            Dim CS As Double
            ' The string is converted to Double in the current culture, which is why dots were
            ' first turned into commas: "12.5" becomes "12,5", read as 12.5, and is written back
            ' as "12,50".
            CS = txt_valor_cartao_debito.Text
            Me.txt_valor_cartao_debito.Text = CS.ToString("#0.00")
        Else
            txt_valor_cartao_debito.Text = "0,00"
        End If

        ' The card panel is only shown here, never hidden; Fechar_Mesa hides it after closing. It is
        ' brought in front of the grids and panels of pnl_controle it is added after, so a brand can be clicked.
        If CDbl(txt_valor_cartao_debito.Text) > 0 Then
            If vSeparar_Cartao = "Sim" Then
                pnl_cartao.Visible = True
                pnl_cartao.BringToFront()
                lbl_tipo_cartao.Text = "DÉBITO"
            End If
        End If

        Calcular_Soma()

    End Sub

    ''' <summary>
    ''' KeyPress fires before the key reaches the text, so this sum still uses the text as it was
    ''' before the keystroke.
    ''' </summary>
    Private Sub txt_valor_cartao_credito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_cartao_credito.KeyPress
        Calcular_Soma()
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' A zero result from SoNumeros means the key is rejected, and setting Handled keeps it out
        ' of the box.
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_valor_cartao_credito_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_cartao_credito.LostFocus
        txt_valor_cartao_credito.Text = Replace(txt_valor_cartao_credito.Text, ".", ",")
        If txt_valor_cartao_credito.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_cartao_credito.Text
            Me.txt_valor_cartao_credito.Text = CS.ToString("#0.00")
        Else
            txt_valor_cartao_credito.Text = "0,00"
        End If

        If CDbl(txt_valor_cartao_credito.Text) > 0 Then
            If vSeparar_Cartao = "Sim" Then
                pnl_cartao.Visible = True
                pnl_cartao.BringToFront()
                lbl_tipo_cartao.Text = "CRÉDITO"
            End If
        End If

        Calcular_Soma()

    End Sub

    Private Sub txt_valor_ticket_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_ticket.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_ticket_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_ticket.LostFocus
        txt_valor_ticket.Text = Replace(txt_valor_ticket.Text, ".", ",")
        If txt_valor_ticket.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_ticket.Text
            ' "#0.00" always keeps one integer digit, so ",5" is shown as "0,50".
            Me.txt_valor_ticket.Text = CS.ToString("#0.00")
        Else
            txt_valor_ticket.Text = "0,00"
        End If

        Calcular_Soma()

    End Sub

    Private Sub txt_valor_garcom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_garcom.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_garcom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_garcom.LostFocus
        txt_valor_garcom.Text = Replace(txt_valor_garcom.Text, ".", ",")
        If txt_valor_garcom.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_garcom.Text
            Me.txt_valor_garcom.Text = CS.ToString("#0.00")
        Else
            txt_valor_garcom.Text = "0,00"
        End If

        ' Focus moves on to the discount box, and only then is the sum recalculated.
        txt_valor_desconto.Focus()

        Calcular_Soma()

    End Sub

    Private Sub bt_fechar_mesa_Click(sender As Object, e As EventArgs) Handles bt_fechar_mesa.Click

        Fechar_Mesa()

    End Sub

    Public Sub Fechar_Mesa()
        ' Timer1 is off while closing and turned back on once the table list has been reloaded.
        Timer1.Enabled = False
        ' Short numbers are padded to four digits ("7" becomes "0007"); longer ones are left as
        ' they are.
        If Len(txt_comanda.Text) <= 4 Then txt_comanda.Text = txt_comanda.Text.PadLeft(4, "0"c)

        ' se troco
        If CDbl(txt_valor_falta.Text) * -1 > 0 And CDbl(Me.txt_valor_dinheiro.Text) = 0 Then
            MsgBox("Não se pode dar troco para uma forma de pagamento que não tenha dinheiro.", MsgBoxStyle.Information, "Informação.")
            txt_valor_dinheiro.Focus()
            Exit Sub
        End If
        Gerar_Numero_Sequencial_Comanda()
        Rotina_BT_Fechar_Mesa()

        pnl_cartao.Visible = False

        lbl_cod_entregador.Text = ""

        cmb_entregador.Text = ""
        pnl_entregador.Visible = False
        TB = New ADODB.Recordset 'Nova Instância
        ' A client-side cursor gives a real RecordCount, which the check below needs to see
        ' whether any table is still open.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount = 0 Then
            flow_mesas.Controls.Clear()

        End If
        vQuantidadeDeliveryAberto = 9999
        vQuantidadeMesaAberta = 9999

        Atualizar_Mesas()
        Timer1.Enabled = True
    End Sub

    Public Sub Atualizar_Mesas()
        ' Only "Lista" picks Carregar_Mesa_Aberta. Any other value, including an empty one, uses
        ' Carregar_Mesa_Aberta_1.
        If vFormatoMesa = "Lista" Then
            Carregar_Mesa_Aberta()
        Else
            Carregar_Mesa_Aberta_1()
        End If
    End Sub

End Class
