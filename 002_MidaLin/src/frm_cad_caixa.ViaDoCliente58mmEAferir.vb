' Prints the 58 mm customer copy of an open tab's bill, and handles the cash-audit button. The
' PrintPage handler loads the tab's unpaid items from comanda_b_temp. It then looks up the waiter,
' the business name and the table's opening time, and draws the receipt from top to bottom with a
' running vertical position. Totals and payment amounts come from the form's text boxes, not from
' the item rows. The handler reads the fields vNomeDoCliente, vCNPJdoCliente and vObservacao, and
' it sets vGarcomDaMesa and vPesquisa. The audit button fills the log fields before calling Log,
' then runs two routines before opening the audit dialog.
Imports System.Drawing.Printing

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole receipt as a single page, and draws nothing but the page setting when no
    ''' unpaid item matches. Coordinates use the printer Graphics default unit of hundredths of an
    ''' inch, and they start at 0 rather than at the margins read below.
    ''' </summary>
    Private Sub ImpContaViaCliente58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpContaViaCliente58mm.PrintPage
        'Passando para a impressora
        Dim fonte2 As New Font("Arial", 8.7, FontStyle.Bold)
        Dim Negrito As New Font("Arial", 8.7, FontStyle.Bold)
        Dim fonte As New Font("Arial", 7, FontStyle.Regular)


        ' Set the left margin and the top margin.
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim rightMargin As Single = e.MarginBounds.Right
        Dim w As Integer = 20

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' With only the first box filled, the query filters on the reference alone. Otherwise it
        ' also filters on id_mesa, even when both boxes are empty. The escaping turns a\b'c into
        ' a\\b''c.
        If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
            TB.Open("select * from comanda_b_temp where id_referencia = '" & Replace(Replace(txt_comanda.Text, "\", "\\"), "'", "''") & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("select * from comanda_b_temp where id_referencia = '" & Replace(Replace(txt_comanda.Text, "\", "\\"), "'", "''") & "' and id_mesa = '" & Replace(Replace(txt_comanda1.Text, "\", "\\"), "'", "''") & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        ' RecordCount is reliable here only because of the client-side cursor; server cursors can
        ' report -1.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            'nome do garcom
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The waiter comes from the first item row. vGarcomDaMesa is assigned only when a user
            ' is found, so otherwise it keeps whatever value it held before.
            TBPESQ.Open("Select * from usuario where id_usuario = '" & TB("id_usuario").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                vGarcomDaMesa = TBPESQ("nome").Value
            End If
            TBPESQ.Close()

            ' Stores the first row's id_interno in vPesquisa; nothing in this method reads it.
            vPesquisa = TB("id_interno").Value
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                e.Graphics.DrawString(TBPESQ("nome_fantasia").Value, fonte2, Brushes.Black, 0, 0, New StringFormat())
            End If
            TBPESQ.Close()
            e.Graphics.DrawString("COM/MESA/TEL: ", fonte, Brushes.Black, 0, 28, New StringFormat())
            ' The tab number is bold and placed 4 units above its label's baseline row at 28, to
            ' the right of the label.
            e.Graphics.DrawString(txt_comanda.Text, Negrito, Brushes.Black, 127, 24, New StringFormat())
            e.Graphics.DrawString("REFERENCIA 2:          " & txt_comanda1.Text, fonte, Brushes.Black, 0, 45, New StringFormat())
            e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fonte, Brushes.Black, 0, 62, New StringFormat())
            e.Graphics.DrawString("Garcom: " & vGarcomDaMesa, fonte, Brushes.Black, 0, 82, New StringFormat())


            'calculando o tempo que a comanda ficou aberta
            TBPESQ1 = New ADODB.Recordset
            TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The table is looked up by the first box's text, not by the second box used for
            ' id_mesa in the item query.
            TBPESQ1.Open("Select * from mesa where id_mesa = '" & Replace(Replace(txt_comanda.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ1.RecordCount > 0 Then
                TBPESQ1.MoveFirst()
                ' Formatting to HH:mm and converting back drops the seconds and the stored date,
                ' so only times of day are compared.
                Dim Horario1 As Date = Format(TBPESQ1("hora_mesa_inicial").Value, "HH:mm")
                Dim Horario2 As Date = lbl_hora.Text
                ' A stay crossing midnight is handled by pushing the current time into the next
                ' day. For example, 23:40 to 00:15 becomes 00:15 plus one day, which gives 35
                ' minutes.
                If Horario2 < Horario1 Then Horario2 = Horario2.AddDays(1)
                e.Graphics.DrawString("Tempo de permanencia: " & DateDiff(DateInterval.Minute, Horario1, Horario2) & " Minutos", fonte, Brushes.Black, 0, 102, New StringFormat())
            End If
            TBPESQ1.Close()
            'fim

            w = 122
            If vNomeDoCliente <> "" Then
                e.Graphics.DrawString("Cliente: " & vNomeDoCliente, fonte2, Brushes.Black, 0, w, New StringFormat())
                w = 142
            End If

            If vCNPJdoCliente <> "" Then
                e.Graphics.DrawString("CNPJ: " & vCNPJdoCliente, fonte2, Brushes.Black, 0, w, New StringFormat())
                w = 162
            End If

            ' An empty string draws nothing; the gap comes from the 25 added next.
            e.Graphics.DrawString("", fonte2, Brushes.Black, 0, w, New StringFormat())

            w = w + 25
            ' Column x positions are 0, 20, 130 and 155 for quantity, product, unit price and
            ' total. Every later amount line reuses 155.
            e.Graphics.DrawString("Qtde", fonte, Brushes.Black, 0, w, New StringFormat())
            e.Graphics.DrawString("Produto", fonte, Brushes.Black, 20, w, New StringFormat())
            e.Graphics.DrawString("Vlr.Unit", fonte, Brushes.Black, 130, w, New StringFormat())
            e.Graphics.DrawString("Total", fonte, Brushes.Black, 155, w, New StringFormat())

            w = w + 20

            Do While Not TB.EOF()
                ' The quantity is left-padded to 4 characters, and the description is cut by Mid
                ' to its first 20 characters, then padded. Arial is proportional, so padding does
                ' not align text exactly.
                e.Graphics.DrawString(TB("quantidade").Value.ToString.PadLeft(4, " "), fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(Mid(TB("descricao_produto").Value, 1, 20).PadRight(20, " "), fonte, Brushes.Black, 20, w, New StringFormat())
                e.Graphics.DrawString(Format(TB("valor_unitario").Value, "##0.00"), fonte, Brushes.Black, 130, w, New StringFormat())
                e.Graphics.DrawString(Format(TB("valor_total").Value, "##0.00"), fonte, Brushes.Black, 155, w, New StringFormat())
                ' Each item row takes 15 units, and the cursor reaches EOF here. No page break is
                ' requested, since HasMorePages is always False.
                w = w + 15
                TB.MoveNext()
            Loop

            e.Graphics.DrawString("", fonte, Brushes.Black, 0, w, New StringFormat())
            w = w + 20
            e.Graphics.DrawString("Subtotal", fonte, Brushes.Black, 0, w, New StringFormat())
            ' These four amounts are printed as typed, without reformatting.
            e.Graphics.DrawString(txt_valor_sub_total.Text, fonte, Brushes.Black, 155, w, New StringFormat())
            w = w + 15
            e.Graphics.DrawString("Taxa de servico (+)", fonte, Brushes.Black, 0, w, New StringFormat())
            e.Graphics.DrawString(txt_valor_garcom.Text, fonte, Brushes.Black, 155, w, New StringFormat())
            w = w + 15
            e.Graphics.DrawString("Valor Pagamento Parcial (-)", fonte, Brushes.Black, 0, w, New StringFormat())
            e.Graphics.DrawString(txt_valor_pagamento_parcial.Text, fonte, Brushes.Black, 155, w, New StringFormat())
            w = w + 15
            e.Graphics.DrawString("Valor Desconto (-)", fonte, Brushes.Black, 0, w, New StringFormat())
            e.Graphics.DrawString(txt_valor_desconto.Text, fonte, Brushes.Black, 155, w, New StringFormat())
            w = w + 20

            ' CDbl reads the text with the current culture and throws on a non-numeric box; empty
            ' boxes are skipped. Each payment line appears only when its amount is above zero.
            If txt_valor_dinheiro.Text <> "" AndAlso CDbl(txt_valor_dinheiro.Text) > 0 Then
                e.Graphics.DrawString("Valor em dinheiro (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_dinheiro.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_cheque.Text <> "" AndAlso CDbl(txt_valor_cheque.Text) > 0 Then
                e.Graphics.DrawString("Valor em cheque (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_cheque.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_cartao_debito.Text <> "" AndAlso CDbl(txt_valor_cartao_debito.Text) > 0 Then
                e.Graphics.DrawString("Valor em cartão de debito (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_cartao_debito.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_cartao_credito.Text <> "" AndAlso CDbl(txt_valor_cartao_credito.Text) > 0 Then
                e.Graphics.DrawString("Valor em cartão de crédito (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_cartao_credito.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_ticket.Text <> "" AndAlso CDbl(txt_valor_ticket.Text) > 0 Then
                e.Graphics.DrawString("Valor em ticket (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_ticket.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_assina.Text <> "" AndAlso CDbl(txt_valor_assina.Text) > 0 Then
                e.Graphics.DrawString("Valor em assina (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_assina.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            If txt_valor_app_delivery.Text <> "" AndAlso CDbl(txt_valor_app_delivery.Text) > 0 Then
                e.Graphics.DrawString("Valor em APP (-)", fonte, Brushes.Black, 0, w, New StringFormat())
                e.Graphics.DrawString(txt_valor_app_delivery.Text, fonte, Brushes.Black, 155, w, New StringFormat())
                w = w + 15
            End If

            e.Graphics.DrawString("Total", fonte2, Brushes.Black, 0, w, New StringFormat())
            ' The total is subtotal plus service fee minus partial payment minus discount. The
            ' payment-method lines above are not subtracted. For example, 100 + 10 - 20 - 5 prints
            ' 85,00 or 85.00 depending on culture. CDbl raises on an empty or non-numeric box, so
            ' all four boxes must hold numbers.
            e.Graphics.DrawString(Format(CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text) - CDbl(txt_valor_pagamento_parcial.Text) - CDbl(txt_valor_desconto.Text), "#0.00"), fonte2, Brushes.Black, 155, w, New StringFormat())

            w = w + 40

            ' The observation is drawn on one line at the left edge, and the block advances 20
            ' units.
            If vObservacao <> "" Then
                e.Graphics.DrawString(vObservacao, fonte, Brushes.Black, 0, w, New StringFormat())
                w = w + 20
            End If


            e.Graphics.DrawString("", fonte, Brushes.Black, 0, w, New StringFormat())

        End If

        ' The item recordset opened above is closed whether or not rows were found.
        TB.Close()

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Sets the shared log fields before Log runs, then runs the two routines in this order before
    ''' opening the audit dialog.
    ''' </summary>
    Private Sub bt_aferir_Click(sender As Object, e As EventArgs) Handles bt_aferir.Click

        log_data = Now()
        log_Usuario = txt_usuario.Text
        log_movimento = "Solicitado conferência de valores do caixa."
        log_formulario = Me.Name
        Call Log()

        Somar_Mesa_Aberta()
        Rotina_BT_Conferir_Caixa()

        ' The dialog is modal, so this handler returns only after it closes.
        frm_pesq_conferir_caixa.ShowDialog()

    End Sub
End Class
