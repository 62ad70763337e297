' Prints the customer copy of an open tab's bill on a single page. It loads the tab's unpaid items
' from comanda_b_temp and looks up the waiter's name, the business name and the table's start
' time. It then draws a header, the item list, the totals typed on the form and each payment
' method above zero. ComandoConsulta builds the parameterized ADODB commands for these lookups on
' the shared Conexao connection. The PrintPage handler also assigns the outer variables
' vGarcomDaMesa and vPesquisa and the TB, TBPESQ and TBPESQ1 recordsets, and it draws nothing at
' all when the tab has no unpaid item.
Imports System.Drawing.Printing
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command on Conexao with one positional input parameter per value, in the order
    ''' given, so each value fills the matching ? in the SQL. Every value is sent as adVarChar text,
    ''' and Nothing or DBNull is sent as an empty string.
    ''' </summary>
    Private Function ComandoConsulta(sql As String, ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.CommandText = sql
        For Each valor As Object In valores
            Dim texto As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            ' Math.Max keeps the declared size from being zero on empty text: "12" gets size 2,
            ' and "" gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(texto.Length, 1), texto))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Runs once per page when ImpContaViaCliente prints. Every position is a fixed page coordinate
    ''' measured from the top-left corner, not from the margins.
    ''' </summary>
    Private Sub ImpContaViaCliente_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpContaViaCliente.PrintPage
        Dim fontHead20 As System.Drawing.Font

        fontHead20 = New System.Drawing.Font("Arial", 12, FontStyle.Bold)

        Dim fontHead12 As System.Drawing.Font

        fontHead12 = New System.Drawing.Font("Arial", 12, FontStyle.Bold)

        Dim fontHead8 As System.Drawing.Font

        fontHead8 = New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim rightMargin As Single = e.MarginBounds.Right
        ' Y is the vertical position on the page; each printed line moves it down.
        Dim Y As Integer = 20

        Dim vComanda As String = txt_comanda.Text
        Dim vComanda1 As String = txt_comanda1.Text

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' With only the first box filled, items are matched by reference alone. Otherwise id_mesa
        ' must also equal the second box, even when that box is the empty one. The And here
        ' evaluates both sides.
        If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
            TB.Open(ComandoConsulta("select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", vComanda), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open(ComandoConsulta("select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and pago = 'Nao'", vComanda, vComanda1), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' The client-side cursor makes RecordCount a real count. With no unpaid item, the whole
        ' page stays blank.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The waiter comes from the first item's id_usuario. If no user row matches,
            ' vGarcomDaMesa keeps whatever value it already held.
            TBPESQ.Open(ComandoConsulta("Select * from usuario where id_usuario = ?", TB.Fields("id_usuario").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                vGarcomDaMesa = TBPESQ.Fields("nome").Value
            End If
            TBPESQ.Close()
            ' Keeps the first item's id_interno in vPesquisa for use outside this handler.
            vPesquisa = TB.Fields("id_interno").Value
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Only the first empresa row is used; its nome_fantasia is the bold heading at the
            ' top.
            TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, fontHead20, Brushes.Black, 0, 0, New StringFormat)
            End If
            TBPESQ.Close()
            e.Graphics.DrawString("COMANDA MESA/TELEFONE: ", fontHead8, Brushes.Black, 0, 28, New StringFormat)
            ' The tab number is drawn in the bold font at x 175, a little higher than its label so
            ' that the baselines line up.
            e.Graphics.DrawString(txt_comanda.Text, fontHead12, Brushes.Black, 175, 24, New StringFormat)
            e.Graphics.DrawString("REFERENCIA 2:          " & (txt_comanda1.Text), fontHead8, Brushes.Black, 0, 45, New StringFormat)
            e.Graphics.DrawString("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""), fontHead8, Brushes.Black, 0, 62, New StringFormat)
            e.Graphics.DrawString("Garcom: " & (vGarcomDaMesa), fontHead8, Brushes.Black, 0, 82, New StringFormat)

            TBPESQ1 = New ADODB.Recordset
            TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The table is looked up using the first box's value as id_mesa. When no mesa row
            ' matches, the stay-time line is left out.
            TBPESQ1.Open(ComandoConsulta("Select * from mesa where id_mesa = ?", vComanda), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ1.RecordCount > 0 Then
                TBPESQ1.MoveFirst()

                Dim Hora_inicio As Date
                Dim Hora_fim As Date
                Dim Total_Destino As String
                ' Only hours and minutes are kept; an end time before the start is taken as the
                ' next day. For example, 19:30 to 20:15 gives 45.
                Hora_inicio = Format(TBPESQ1.Fields("hora_mesa_inicial").Value, "HH:mm")
                ' The label text is converted implicitly to a Date, so text that is not a time
                ' throws here.
                Hora_fim = lbl_hora.Text
                If Hora_fim < Hora_inicio Then Hora_fim = Hora_fim.AddDays(1)

                ' DateDiff returns whole minutes, which are stored as text for printing.
                Total_Destino = DateDiff(DateInterval.Minute, Hora_inicio, Hora_fim)

                e.Graphics.DrawString("Tempo de permanencia: " & Total_Destino & " Minutos", fontHead8, Brushes.Black, 0, 102, New StringFormat)
            End If
            TBPESQ1.Close()
            ' Y restarts at 122 whether or not the stay-time line at 102 was printed.
            Y = 122
            ' The name and CNPJ lines are optional, and Y is set to fixed values rather than
            ' increased. With both set, Y ends at 162. With only the CNPJ set, it is drawn at 122
            ' and Y still becomes 162.
            If vNomeDoCliente <> "" Then
                e.Graphics.DrawString("Cliente: " & (vNomeDoCliente), fontHead20, Brushes.Black, 0, Y, New StringFormat)
                Y = 142
            End If

            If vCNPJdoCliente <> "" Then
                e.Graphics.DrawString("CNPJ: " & (vCNPJdoCliente), fontHead20, Brushes.Black, 0, Y, New StringFormat)
                Y = 162

            End If

            e.Graphics.DrawString("", fontHead20, Brushes.Black, 0, Y, New StringFormat)
            Y = Y + 25
            ' These four x positions (0, 30, 175, 220) are the columns that each item row below
            ' reuses.
            e.Graphics.DrawString("Qtde", fontHead8, Brushes.Black, 0, Y, New StringFormat)
            e.Graphics.DrawString("Produto", fontHead8, Brushes.Black, 30, Y, New StringFormat)
            e.Graphics.DrawString("Vlr.Unit", fontHead8, Brushes.Black, 175, Y, New StringFormat)
            e.Graphics.DrawString("Total", fontHead8, Brushes.Black, 220, Y, New StringFormat)
            Y = Y + 20
            ' TB is still on its first row from MoveFirst, so every unpaid item prints, each 15
            ' units below the last. The list never breaks onto a second page.
            While Not TB.EOF
                e.Graphics.DrawString(TB.Fields("quantidade").Value.ToString.PadLeft(4, " "c), fontHead8, Brushes.Black, 0, Y, New StringFormat)
                ' The description is cut to 20 characters and padded so that long names do not run
                ' into the unit-price column.
                e.Graphics.DrawString(Mid(TB.Fields("descricao_produto").Value, 1, 20).PadRight(20, " "c), fontHead8, Brushes.Black, 30, Y, New StringFormat)
                ' Prices use two decimals, so 7.5 prints as "7.50".
                e.Graphics.DrawString(Format(TB.Fields("valor_unitario").Value, "##0.00"), fontHead8, Brushes.Black, 175, Y, New StringFormat)
                e.Graphics.DrawString(Format(TB.Fields("valor_total").Value, "##0.00"), fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
                TB.MoveNext()
            End While
            e.Graphics.DrawString("", fontHead8, Brushes.Black, 0, Y, New StringFormat)

            Y = Y + 20
            ' The summary amounts are printed exactly as typed in the form's boxes, without
            ' reformatting.
            e.Graphics.DrawString("Subtotal....................................................", fontHead8, Brushes.Black, 0, Y, New StringFormat)
            e.Graphics.DrawString(txt_valor_sub_total.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
            Y = Y + 15
            e.Graphics.DrawString("Taxa de servico (+).................................", fontHead8, Brushes.Black, 0, Y, New StringFormat)
            e.Graphics.DrawString(txt_valor_garcom.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)

            Y = Y + 15
            e.Graphics.DrawString("Valor Pagamento Parcial (-)...................", fontHead8, Brushes.Black, 0, Y, New StringFormat)
            e.Graphics.DrawString(txt_valor_pagamento_parcial.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)

            Y = Y + 15
            e.Graphics.DrawString("Valor Desconto (-)...................................", fontHead8, Brushes.Black, 0, Y, New StringFormat)
            e.Graphics.DrawString(txt_valor_desconto.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)

            Y = Y + 20
            ' Each payment box is converted to a number for this comparison. Empty boxes are
            ' skipped; non-numeric text throws. Only methods above zero are listed.
            If txt_valor_dinheiro.Text <> "" AndAlso txt_valor_dinheiro.Text > 0 Then
                e.Graphics.DrawString("Valor em dinheiro (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_dinheiro.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_cheque.Text <> "" AndAlso txt_valor_cheque.Text > 0 Then
                e.Graphics.DrawString("Valor em cheque (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_cheque.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_cartao_debito.Text <> "" AndAlso txt_valor_cartao_debito.Text > 0 Then
                e.Graphics.DrawString("Valor em cartão de debito (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_cartao_debito.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_cartao_credito.Text <> "" AndAlso txt_valor_cartao_credito.Text > 0 Then
                e.Graphics.DrawString("Valor em cartão de crédito (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_cartao_credito.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_ticket.Text <> "" AndAlso txt_valor_ticket.Text > 0 Then
                e.Graphics.DrawString("Valor em ticket (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_ticket.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_assina.Text <> "" AndAlso txt_valor_assina.Text > 0 Then
                e.Graphics.DrawString("Valor em assina (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_assina.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If

            If txt_valor_app_delivery.Text <> "" AndAlso txt_valor_app_delivery.Text > 0 Then
                e.Graphics.DrawString("Valor em APP (-)", fontHead8, Brushes.Black, 0, Y, New StringFormat)
                e.Graphics.DrawString(txt_valor_app_delivery.Text, fontHead8, Brushes.Black, 220, Y, New StringFormat)
                Y = Y + 15
            End If
            e.Graphics.DrawString("Total", fontHead20, Brushes.Black, 0, Y, New StringFormat)
            ' Total = subtotal + service charge - partial payment - discount. For example, 100 +
            ' 10 - 20 - 5 prints "85.00". The payment methods listed above are not subtracted. An
            ' empty or non-numeric box makes CDbl throw.
            e.Graphics.DrawString(Format((CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text)) - CDbl(txt_valor_pagamento_parcial.Text) - CDbl(txt_valor_desconto.Text), "#0.00"), fontHead20, Brushes.Black, 210, Y, New StringFormat)
            Y = Y + 40
            ' The note prints only when one has been set, adding 20 units of height.
            If vObservacao <> "" Then
                e.Graphics.DrawString(vObservacao, fontHead8, Brushes.Black, 0, Y, New StringFormat)
                Y = Y + 20
            End If
            Y = Y + 25
            e.Graphics.DrawString("", fontHead8, Brushes.Black, 0, Y, New StringFormat)
        End If
        ' TB is closed on both paths, including when no items were found. The three fonts were
        ' created in this handler, so they are disposed here.
        TB.Close()
        fontHead20.Dispose()
        fontHead12.Dispose()
        fontHead8.Dispose()
        ' The receipt is always a single page, so printing stops after this call.
        e.HasMorePages = False

    End Sub

End Class
