' Handles the cashier form's table and delivery cancellation and a set of shortcut handlers for
' payment, discount and input. Rotina_Cancelar_Mesa archives every unpaid item of the current
' order into itens_excluidos before deleting it. It then frees the table or removes the delivery
' record, optionally emails the owner, clears the form and reloads the open-table panel. The
' payment-label handlers put the whole order total into one payment field and recalculate the sum.
' Other handlers filter keystrokes, apply percentage discounts, resolve the delivery person's id
' and send the closing email. Most of them share state through the global ADODB connection
' Conexao, the shared recordset TB and form-level variables.
Imports ADODB
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Drawing.Printing
Imports System.Media
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    Public Sub Rotina_Cancelar_Mesa()
        ' An empty order field makes the whole routine do nothing, so no confirmation, printing or
        ' deletion happens without a table or phone number.
        If txt_comanda.Text <> "" Then
            vPesquisa = MsgBox("Deseja realmente excluir os lançamentos desta mesa?", vbQuestion + vbYesNo, "Exclusão de Mesa.")
            ' Answering No leaves everything untouched.
            If vPesquisa = vbNo Then Exit Sub

            ' A fresh PrintDocument is created and printed before any database change, so the
            ' cancellation print happens even if the later statements fail.
            ImpCancelMesa = New PrintDocument()
            ImpCancelMesa.Print()


            ' Only unpaid rows are read. Paid items of the same reference are never archived or
            ' deleted by this routine.
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from comanda_b_temp where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Each unpaid item becomes one itens_excluidos row with status E and a fixed
                ' full-cancellation reason. The archive rows must be written before the deletes
                ' below, because the deletes remove the source rows.
                While TB.EOF = False
                    ' The variable is reset on every pass, so after the loop it holds only the
                    ' last item's "quantity - description" text, and that is what the log message
                    ' below carries.
                    vStringCancelamentoProduto = ""
                    vStringCancelamentoProduto = TB.Fields("quantidade").Value & " - " & TB.Fields("descricao_produto").Value
                    ' Decimal commas in quantity and prices are replaced by dots so the values go
                    ' into the SQL text as dot-decimal literals. For example, a quantity of 1,5 is
                    ' written as 1.5.
                    Conexao.Execute("insert into itens_excluidos(id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia,turno,status,motivo_cancelamento,id_produto) values ('" & Texto_Sql(txt_usuario.Text) & "', '" & Texto_Sql(lbl_prox_caixa.Text) & "','" & Format(Now, "yyyy-MM-dd") & "','" & Texto_Sql(lbl_hora.Text) & "','" & Replace(TB.Fields("quantidade").Value, ",", ".") & "', '" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "', '" & Replace(TB.Fields("valor_total").Value, ",", ".") & "','" & Texto_Sql(TB.Fields("descricao_produto").Value) & "','" & Texto_Sql(txt_comanda.Text) & "','" & Texto_Sql(cmb_turno.Text) & "','" & "E" & "', " & "'" & "Cancelamento total da mesa" & "','" & Texto_Sql(TB.Fields("id_produto").Value) & "')")

                    TB.MoveNext()
                End While
                TB.Close()


                ' A four-character reference is handled as a table number: its unpaid items are
                ' deleted and the mesa row is reopened with the customer name and note cleared.
                ' Any other length is treated as a delivery phone number, so the delivery row is
                ' deleted as well.
                If Len(txt_comanda.Text) = 4 Then
                    Conexao.Execute("delete from comanda_b where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b_temp where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("update mesa set mesa_aberta = 'Nao',nome_cliente = '', observacao = '' where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'")
                Else
                    Conexao.Execute("delete from delivery where telefone = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b_temp where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                End If


                ' A log entry is written only when there were items to archive. The else branch
                ' below performs the same deletions without logging.
                log_data = Now()
                log_Usuario = txt_usuario.Text
                log_movimento = "Feito cancelamento de mesa " & vStringCancelamentoProduto & " do caixa " & lbl_prox_caixa.Text
                log_formulario = Me.Name
                Call Log()
            Else
                ' With no unpaid items the recordset is closed and the same length-based cleanup
                ' still runs, so an empty table or delivery is released anyway.
                TB.Close()
                If Len(txt_comanda.Text) = 4 Then
                    Conexao.Execute("delete from comanda_b where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b_temp where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("update mesa set mesa_aberta = 'Nao',nome_cliente = '', observacao = '' where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'")
                Else
                    Conexao.Execute("delete from delivery where telefone = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                    Conexao.Execute("delete from comanda_b_temp where id_referencia = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'")
                End If

            End If

            ' The email is sent before Limpar_Conta so that the order reference and total it reads
            ' from the form are still filled in.
            If wEmail_Cancelamento_Produto = "Sim" Then
                Call Enviar_Email_Cancelamento_Mesa()
            End If
            Call Limpar_Conta()
            Call Limpar_Valores_Atualizacao()

            ' The open-table panel is emptied and both open counters are set to 9999 before one of
            ' the two loaders rebuilds it. The loader is chosen by whether vFormatoMesa is
            ' "Lista".
            flow_mesas.Controls.Clear()
            vQuantidadeDeliveryAberto = 9999
            vQuantidadeMesaAberta = 9999

            If vFormatoMesa = "Lista" Then
                Call Carregar_Mesa_Aberta()
            Else
                Call Carregar_Mesa_Aberta_1()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sends the owner a notice with the cashier number, order reference, total and
    ''' vMotivo_Cancelamento. Because of On Error Resume Next, a failure at any step is ignored and
    ''' does not interrupt the cancellation that called it.
    ''' </summary>
    Private Sub Enviar_Email_Cancelamento_Mesa()


        On Error Resume Next
        Dim vMensagem_New As New System.Net.Mail.MailMessage
        vMensagem_New.From = New System.Net.Mail.MailAddress("clientes@empresa.example")
        vMensagem_New.To.Add(vEmail_Proprietario)
        vMensagem_New.Subject = "Cancelamento de Mesa/Delivery no caixa de numero:" & lbl_prox_caixa.Text
        vMensagem_New.Body = "Foi feito o cancelamento da mesa/delivery " & txt_comanda.Text & " no valor de R$" & txt_valor_total.Text & " pelo seguinte motivo: " & vMotivo_Cancelamento


        Dim vEnviarMail_New As New System.Net.Mail.SmtpClient("mail.empresa.example")
        vEnviarMail_New.Credentials = New System.Net.NetworkCredential("clientes@empresa.example", "SENHA_SMTP")
        vEnviarMail_New.EnableSsl = True
        ' Port 587 with EnableSsl set makes SmtpClient switch to TLS through STARTTLS. The 30000
        ' ms timeout bounds how long the form waits on Send.
        vEnviarMail_New.Port = 587
        vEnviarMail_New.Timeout = 30000
        vEnviarMail_New.Send(vMensagem_New)
        vEnviarMail_New.Dispose()

    End Sub


    Private Sub txt_valor_dinheiro_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_dinheiro.TextChanged


    End Sub

    Private Sub txt_valor_unitario_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_unitario.TextChanged

    End Sub

    Private Sub txt_valor_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_unitario.LostFocus
        ' A dot typed as the decimal separator is turned into a comma, matching the comma-decimal
        ' format the form uses, before the totals are recalculated. Leaving the field empty
        ' returns focus to it with a message.
        If txt_valor_unitario.Text <> "" Then
            txt_valor_unitario.Text = Replace(txt_valor_unitario.Text, ".", ",")
            Call Efetuar_Conta()
        Else
            MsgBox("Informe o valor unitário do produto.", vbInformation, "Informação.")
            txt_valor_unitario.Focus()
        End If
    End Sub

    Private Sub txt_motivo_sangria_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        frm_cad_caixa_separar.ShowDialog()
    End Sub

    Private Sub bt_fechar_mesa_MouseLeave(sender As Object, e As EventArgs) Handles bt_fechar_mesa.MouseLeave

    End Sub

    Private Sub bt_fechar_mesa_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles bt_fechar_mesa.MouseMove

    End Sub

    Private Sub Button18_MouseLeave(sender As Object, e As EventArgs) Handles Button18.MouseLeave

    End Sub

    Private Sub Button18_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseMove

    End Sub

    Private Sub Button5_MouseLeave(sender As Object, e As EventArgs) Handles Button5.MouseLeave

    End Sub

    Private Sub Button5_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseMove

    End Sub

    Private Sub Button19_MouseLeave(sender As Object, e As EventArgs) Handles Button19.MouseLeave

    End Sub

    Private Sub Button19_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseMove

    End Sub

    Private Sub dbg_escolher_produtos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub dbg_escolher_produtos_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub txt_valor_desconto_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_desconto.TextChanged

    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub bt_salvar_item_Click(sender As Object, e As EventArgs) Handles bt_salvar_item.Click
        ' The totals are recalculated first so the saved order reflects the current quantity and
        ' unit price.
        Call Efetuar_Conta()
        Call Rotina_Salvar_Comanda()
    End Sub


    Private Sub txt_usuario_TextChanged(sender As Object, e As EventArgs) Handles txt_usuario.TextChanged

    End Sub

    Private Sub txt_valor_garcom_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_garcom.TextChanged

    End Sub

    ''' <summary>
    ''' A payment-method shortcut. All seven payment fields are zeroed and then the full order total
    ''' is placed in the cash field. The matching label handlers below follow the same pattern, each
    ''' targeting a different payment field, so one method always receives the whole amount.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_dinheiro.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_cheque.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_cartao_debito.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_cartao_credito.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_ticket.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs) Handles Label29.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_app_delivery.Text = txt_valor_total.Text
        Call Calcular_Soma()
    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs) Handles Label20.Click
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        txt_valor_assina.Text = txt_valor_total.Text
        Call Calcular_Soma()

        ' The on-account amount is normalized to two decimals. Under a comma-decimal culture a
        ' total of 35.5 becomes "35,5", converts to 35.5 and is shown as "35,50". An empty field
        ' falls back to "0,00".
        txt_valor_assina.Text = Replace(txt_valor_assina.Text, ".", ",")
        If txt_valor_assina.Text <> "" Then
            Dim vValor_Preco As Double
            vValor_Preco = txt_valor_assina.Text
            txt_valor_assina.Text = vValor_Preco.ToString("#0.00")
        Else
            txt_valor_assina.Text = "0,00"
        End If
        Call Calcular_Soma()

        ' A positive on-account amount needs a customer. When vIndexar_Cliente_Comanda is "Nao",
        ' the customer search form is opened, with vOnde_Vou telling it to return to this form.
        ' Otherwise the customer key is built from the order number with a "00" prefix.
        If txt_valor_assina.Text > 0 Then
            If vIndexar_Cliente_Comanda = "Nao" Then
                vOnde_Vou = "frm_cad_caixa"

                frm_pesq_cliente.MdiParent = frm_menu
                frm_pesq_cliente.Show()
                frm_pesq_cliente.txt_pesquisa.Focus()
            Else
                vPesquisa_Cliente_Fiado = "00" & txt_comanda.Text
            End If
        End If

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

    End Sub

    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        ' SoNumeros returns 0 for keys it rejects, and marking the event handled keeps that
        ' character out of the text box.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click

        ' With On Error Resume Next, a cancelled or non-numeric InputBox reply makes the
        ' conversion fail and leaves vValor_Desconto at 0, so the else branch sets the discount to
        ' "0".
        On Error Resume Next
        Dim vValor_Desconto As Double
        vValor_Desconto = InputBox("Informe o percentual de desconto", "Desconto", "")

        If vValor_Desconto > 0 Then
            Dim vSub_Total, vGarcom, vPercentual_Desconto_Sub_Total, vPercentual_Desconto_Garcom As Double
            vSub_Total = 0
            vGarcom = 0
            vPercentual_Desconto_Sub_Total = 0
            vPercentual_Desconto_Garcom = 0
            vGarcom = txt_valor_garcom.Text
            vSub_Total = txt_valor_sub_total.Text

            ' The percentage applies to both the subtotal and the waiter amount. For example, 10
            ' percent of a subtotal of 100,00 and a waiter amount of 10,00 gives a discount of
            ' 10,00 + 1,00 = 11,00.
            vPercentual_Desconto_Sub_Total = vSub_Total * (vValor_Desconto / 100)
            vPercentual_Desconto_Garcom = vGarcom * (vValor_Desconto / 100)

            txt_valor_desconto.Text = Format(vPercentual_Desconto_Sub_Total + vPercentual_Desconto_Garcom, "#0.00")
            Call Calcular_Soma()
        Else
            txt_valor_desconto.Text = "0"
            Call Calcular_Soma()
        End If

    End Sub

    Private Sub Label24_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label39_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        pnl_entregador.Visible = False
    End Sub

    Private Sub cmb_entregador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_entregador.SelectedIndexChanged
        ' Looks up the selected name in usuario and stores its id_usuario in lbl_cod_entregador.
        ' If several users share the name, the first returned row is used. If none match, the
        ' label keeps its previous value.
        If cmb_entregador.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & Texto_Sql(cmb_entregador.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_cod_entregador.Text = TB.Fields("id_usuario").Value
            Else
                MsgBox("Funcionário não encontrado.", vbInformation, "Informação.")
                cmb_entregador.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_cpf_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txt_cpf_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub ImpInicio58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpInicio58mm.PrintPage

    End Sub

    Private Sub Button24_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseMove

    End Sub

    Private Sub Button24_MouseLeave(sender As Object, e As EventArgs) Handles Button24.MouseLeave

    End Sub

    Private Sub Panel7_Paint(sender As Object, e As PaintEventArgs) Handles Panel7.Paint


    End Sub

    ''' <summary>
    ''' Emails the owner the closing of the cash register with the closing file named by
    ''' vCodigoImpressao attached.
    ''' </summary>
    Private Sub Enviar_Email_Proprietario()

        On Error Resume Next
        Dim vMensagem_New As New System.Net.Mail.MailMessage
        vMensagem_New.From = New System.Net.Mail.MailAddress("clientes@empresa.example")
        vMensagem_New.To.Add(vEmail_Proprietario)
        vMensagem_New.Subject = "Fechamento do caixa n." & lbl_prox_caixa.Text
        vMensagem_New.Body = "Você esta recebendo o caixa de numero: " & lbl_prox_caixa.Text & " Fechado nesta data e hora " & Now()

        Dim vEnviarMail_New As New System.Net.Mail.SmtpClient("mail.empresa.example")

        vMensagem_New.Attachments.Add(New System.Net.Mail.Attachment("c:\MidaLin\Caixa\" & vCodigoImpressao))
        vEnviarMail_New.Credentials = New System.Net.NetworkCredential("clientes@empresa.example", "SENHA_SMTP")
        vEnviarMail_New.EnableSsl = True
        vEnviarMail_New.Port = 587
        vEnviarMail_New.Timeout = 30000
        ' The error state is cleared just before Send, so the warning reports only a failed send.
        ' Earlier errors, such as a missing attachment file, are not reported.
        Err.Clear()
        vEnviarMail_New.Send(vMensagem_New)
        If Err.Number <> 0 Then
            MsgBox("Não foi possível enviar o e-mail de fechamento do caixa.", vbExclamation, "Aviso.")
        End If
        vMensagem_New.Dispose()
        vEnviarMail_New.Dispose()
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        Call Enviar_Email_Proprietario()
    End Sub

    ''' <summary>
    ''' Builds a string of intTamanho decimal digits from a cryptographic random source. The static
    ''' provider is created once and reused on every call.
    ''' </summary>
    Private Function GerarSenha(intTamanho As Integer) As String

        Static s_objRandomClass As New System.Security.Cryptography.RNGCryptoServiceProvider

        Dim sbSenha As StringBuilder
        Dim intContador As Integer
        Dim intNumero As Integer
        Dim bytNumero(0) As Byte

        sbSenha = New StringBuilder(intTamanho)

        For intContador = 1 To intTamanho
            Do
                s_objRandomClass.GetBytes(bytNumero)
                ' Mod binds tighter than +, so the code is 48 plus the byte modulo 11. For
                ' example, byte 200 gives 200 mod 11 = 2, so code 50, the digit 2.
                intNumero = 48 + bytNumero(0) Mod 11
            Loop While bytNumero(0) >= 253 OrElse intNumero < 48 OrElse intNumero > 57
            sbSenha.Append(Convert.ToChar(intNumero))
        Next

        Return sbSenha.ToString()

    End Function

    ''' <summary>
    ''' Each time the order field gains focus, held items are released for printing.
    ''' </summary>
    Private Sub txt_comanda_GotFocus(sender As Object, e As EventArgs) Handles txt_comanda.GotFocus

        Call Imprimir_Produtos_Acumulados()

    End Sub

    Private Sub Imprimir_Produtos_Acumulados()
        ' This applies to every row waiting with aguardar_impressao = 'S', not only the current
        ' order. Those rows are marked as not yet printed and no longer waiting.
        sql = "update comanda_b_temp set impresso = 'Nao', aguardar_impressao = 'N' where aguardar_impressao = 'S'"
        Conexao.Execute(sql)
    End Sub

    Private Sub flow_mesas_Paint(sender As Object, e As PaintEventArgs) Handles flow_mesas.Paint

    End Sub

    Private Sub txt_comanda_TextChanged(sender As Object, e As EventArgs) Handles txt_comanda.TextChanged


    End Sub

    Private Sub txt_quantidade_TextChanged(sender As Object, e As EventArgs) Handles txt_quantidade.TextChanged

    End Sub

    Private Sub txt_valor_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
        ' The same SoNumeros filter as the quantity field. The LostFocus handler above still
        ' converts dots to commas in case a separator reaches the box.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
End Class
