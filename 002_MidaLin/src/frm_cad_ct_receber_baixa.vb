''' <summary>
''' Settles a client's open receivables. On load, the form fills the client combo and the
''' open-register combo. The search button lists the chosen client's open installments in the grid,
''' and Button3 totals the ticked rows into lbl_valor_acumulado. Button2 reads that total, may
''' record the payment in caixa, marks the ticked installments Pago, and prints a receipt whose
''' PrintPage handler reads the same grid and text boxes before they are cleared. Button1 instead
''' pays rows off in grid order from an amount typed into an input box, and all SQL built from user
''' or grid values goes through CriarComando.
''' </summary>
Public Class frm_cad_ct_receber_baixa
    ''' <summary>
    ''' Recreated for each receipt in Button2_Click. WithEvents ties its PrintPage event to
    ''' ImpReciboPagamento_PrintPage, which draws the whole receipt.
    ''' </summary>
    Private WithEvents ImpReciboPagamento As Printing.PrintDocument 'Comando para enviar para impressão
    Private Sub frm_cad_ct_receber_baixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header visual styles must be off, or the custom header colors set below are not shown.
        dbg_conta_cliente.EnableHeadersVisualStyles = False
        dbg_conta_cliente.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_conta_cliente.Columns(4).HeaderCell.Style.ForeColor = Color.White

        dbg_conta_cliente.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Both combos must be filled here: bt_pesquisar reads the client id from the first, and
        ' Button2_Click uses the text of the second as id_caixa.
        carregar_cliente()
        carregar_caixa()
    End Sub
    'Monta um comando com parâmetros para não colar valores no texto do SQL
    Private Function CriarComando(ByVal Comando As String, ByVal ParamArray Valores() As Object) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Dim Texto As String
        Dim i As Integer
        Cmd.ActiveConnection = Conexao
        Cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        Cmd.CommandText = Comando
        For i = 0 To Valores.Length - 1
            ' Concatenating with an empty string turns each value, numbers and Nothing included,
            ' into text before it is sent.
            Texto = Valores(i) & ""
            ' Math.Max keeps the declared size at 1 or more, so an empty value still gets a valid
            ' parameter; for example, 12,50 is declared with size 5.
            Cmd.Parameters.Append(Cmd.CreateParameter("p" & i, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Texto)), Texto))
        Next
        Return Cmd
    End Function
    ''' <summary>
    ''' Adds one entry per client, sorted by name, in the form "id - razao_social"; bt_pesquisar
    ''' depends on this format to recover the id.
    ''' </summary>
    Private Sub carregar_cliente()
        Dim Dado As String
        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount usable, so an empty table skips the loop. TB is
        ' then closed so later methods can reopen it.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Dado = TB.Fields("id_cliente").Value & " - " & TB.Fields("razao_social").Value
                cmb_conta_nome_cliente.Items.Add(Dado)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Lists only registers whose status is Aberto, so a payment can only be entered into an open
    ''' register.
    ''' </summary>
    Private Sub carregar_caixa()
        TB = New ADODB.Recordset

        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa_af where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_caixa_aberto.Items.Add(TB.Fields("id_caixa").Value) 'Adiciona registros na Combo Box 
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub cmb_conta_nome_cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_conta_nome_cliente.SelectedIndexChanged

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call efetuar_conta_acumudo()
    End Sub
    ''' <summary>
    ''' Recomputes from zero on each click. The running sum lives in the label text and is reparsed
    ''' with CDbl at every step, using the current culture's decimal separator. Example: ticked rows
    ''' of 12,50 and 7,50 give 20,00. Unticked rows, and rows whose tick cell is empty, add nothing.
    ''' </summary>
    Private Sub efetuar_conta_acumudo()
        Dim x As Integer
        lbl_valor_acumulado.Text = "0,00"
        For x = 0 To dbg_conta_cliente.Rows.Count - 1
            If Convert.ToBoolean(dbg_conta_cliente.Rows(x).Cells(4).Value) = True Then
                lbl_valor_acumulado.Text = Format(CDbl(lbl_valor_acumulado.Text) + CDbl(dbg_conta_cliente.Rows(x).Cells(3).Value), "#0.00")
            End If
        Next
    End Sub
    ''' <summary>
    ''' The accumulated value is not recomputed here, so it reflects the ticks at the last Button3
    ''' click. The ticks as they stand now still decide which rows are marked Pago.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim x As Integer
        If CDbl(lbl_valor_acumulado.Text) > 0 Then
            ' With a register chosen, the payment is checked and recorded in caixa. With none, the
            ' ticked rows are marked Pago with no amount check and no caixa row.
            If cmb_caixa_aberto.Text <> "" Then
                ' The four payment fields together must cover the accumulated value. Example: with
                ' 50,00 accumulated, 30,00 cash plus 20,00 debit passes, but 30,00 plus 19,99 is
                ' rejected.
                If CDbl(txt_valor_dinheiro.Text) + CDbl(txt_valor_cheque.Text) + CDbl(txt_valor_cartao_debito.Text) + CDbl(txt_valor_cartao_credito.Text) >= CDbl(lbl_valor_acumulado.Text) Then
                    ' The ? markers receive, in order: id_caixa, id_usuario, hora_abertura,
                    ' hora_fechamento, data_fechamento, the four payment amounts from
                    ' valor_dinheiro to valor_cartao_credito, and chave. Every other column gets a
                    ' literal, including status Pago and observacao Rcto. de Conta.
                    sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque," _
                    & "valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado," _
                    & "valor_pagamento_parcial,chave,valor_entrega,valor_app_delivery) values " _
                    & "(?,?, ?, ?,?,'0','0', " _
                    & "?,?," _
                    & "?, ?,'0','Pago','0','0','0'," _
                    & "'Rcto. de Conta','0','0','0',?,'0','0')"
                    ' Amounts are sent with a dot in place of the decimal comma. chave is the
                    ' date, the time and the user joined with no separator.
                    CriarComando(sql, cmb_caixa_aberto.Text, vUsuario, Format(Now, "yyyy/MM/dd"), Format(Now, "HH:mm"), Format(Now, "yyyy/MM/dd"),
                                 Replace(txt_valor_dinheiro.Text, ",", "."), Replace(txt_valor_cheque.Text, ",", "."),
                                 Replace(txt_valor_cartao_debito.Text, ",", "."), Replace(txt_valor_cartao_credito.Text, ",", "."),
                                 Format(Now, "yyyy/MM/dd") & Format(Now, "HH:mm") & vUsuario).Execute()

                    ' Each ticked row is located by its title id and installment id pair and only
                    ' has its status changed.
                    For x = 0 To dbg_conta_cliente.Rows.Count - 1
                        If Convert.ToBoolean(dbg_conta_cliente.Rows(x).Cells(4).Value) = True Then
                            CriarComando("update contas_receber set status = 'Pago' where id_titulo = ? and id_parcela = ?", dbg_conta_cliente.Rows(x).Cells(0).Value, dbg_conta_cliente.Rows(x).Cells(1).Value).Execute()
                        End If
                    Next
                Else
                    ' Leaving here skips the receipt and keeps every field filled, so the amounts
                    ' can be corrected and the button clicked again.
                    MsgBox("Dados inválidos para a venda. Valor declarado não pode ser menor que valor somado.", vbOKOnly + vbInformation, "Aviso")
                    Exit Sub
                End If

            Else

                For x = 0 To dbg_conta_cliente.Rows.Count - 1
                    If Convert.ToBoolean(dbg_conta_cliente.Rows(x).Cells(4).Value) = True Then
                        CriarComando("update contas_receber set status = 'Pago' where id_titulo = ? and id_parcela = ?", dbg_conta_cliente.Rows(x).Cells(0).Value, dbg_conta_cliente.Rows(x).Cells(1).Value).Execute()
                    End If
                Next
            End If

            ' Printing must come before the clearing below, because the PrintPage handler reads
            ' the client fields and the ticked grid rows. PrintDocument.Print raises PrintPage
            ' before it returns.
            ImpReciboPagamento = New Printing.PrintDocument
            ImpReciboPagamento.Print() 'Enviar para impressao        
            ' Resetting the amount fields to 0,00 rather than leaving them empty keeps the CDbl
            ' parses in this handler working for the next settlement.
            txt_conta_nome_cliente.Text = ""
            cmb_conta_nome_cliente.Text = ""
            lbl_valor_em_aberto.Text = "0,00"
            lbl_valor_acumulado.Text = "0,00"
            txt_valor_dinheiro.Text = "0,00"
            txt_valor_cheque.Text = "0,00"
            txt_valor_cartao_debito.Text = "0,00"
            txt_valor_cartao_credito.Text = "0,00"
            dbg_conta_cliente.Rows.Clear()


        Else
            MsgBox("Não foi gerado valor para baixa. Marque os titulos e clique em ATUALIZAR ACUMULADO.", vbOKOnly + vbInformation, "Falta valor.")
        End If
    End Sub

    ''' <summary>
    ''' Draws in page units from the top-left corner. A 280 by 50 frame surrounds the company name
    ''' and the title, followed by the client line and then one line per ticked row, each 25 units
    ''' lower, starting at y 105. The total and the date of receipt come last.
    ''' </summary>
    Private Sub ImpReciboPagamento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpReciboPagamento.PrintPage
        Dim Fonte10 As New Font("Arial", 12, FontStyle.Bold)
        Dim Fonte08 As New Font("Arial", 8, FontStyle.Regular)
        Dim Esquerda As Single = e.MarginBounds.Left 'Margem esquerda
        Dim PosicaoY As Single = 0 'Posição vertical

        Dim AreaPrintX As Single = 0
        Dim AreaPrintY As Single = 0
        Dim AreaPrintW As Single = 280
        Dim AreaPrintH As Single = 50
        Dim ImprimirA4 As RectangleF = New RectangleF(AreaPrintX, AreaPrintY, AreaPrintW, AreaPrintH)
        Dim Caneta As Pen = New Pen(Color.Black)
        e.Graphics.DrawRectangle(Caneta, AreaPrintX, AreaPrintY, AreaPrintW, AreaPrintH)

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the first empresa row supplies the name; when there is none, the header line stays
        ' blank.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte10, Brushes.Black, 3, 5, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("RECIBO DE PAGAMENTO", Fonte08, Brushes.Black, 3, 30, New StringFormat)
        ' The combo entry already starts with the id, so the client line shows the id twice, for
        ' example "5-5 - name".
        e.Graphics.DrawString("CLIENTE: " & txt_conta_nome_cliente.Text & "-" & cmb_conta_nome_cliente.Text, Fonte08, Brushes.Black, 3, 55, New StringFormat)

        Dim Ypos As Integer
        Ypos = 80
        e.Graphics.DrawString("Título", Fonte08, Brushes.Black, 0, Ypos, New StringFormat)
        e.Graphics.DrawString("Data Lançamento", Fonte08, Brushes.Black, 110, Ypos, New StringFormat)
        e.Graphics.DrawString("Valor", Fonte08, Brushes.Black, 200, Ypos, New StringFormat)
        Ypos = Ypos + 25

        ' The total is rebuilt from the ticked rows rather than read from lbl_valor_acumulado. It
        ' must be reset first because vSoma_Valor lives outside this handler.
        vSoma_Valor = 0
        For x = 0 To dbg_conta_cliente.Rows.Count - 1
            ' Uses the same tick column as Button2_Click, so the listed rows are those just marked
            ' Pago, provided the grid has not changed since.
            If Convert.ToBoolean(dbg_conta_cliente.Rows(x).Cells(4).Value) = True Then
                e.Graphics.DrawString(dbg_conta_cliente.Rows(x).Cells(0).Value & "/" & dbg_conta_cliente.Rows(x).Cells(1).Value, Fonte08, Brushes.Black, 0, Ypos, New StringFormat)
                e.Graphics.DrawString(dbg_conta_cliente.Rows(x).Cells(2).Value, Fonte08, Brushes.Black, 110, Ypos, New StringFormat)
                e.Graphics.DrawString(dbg_conta_cliente.Rows(x).Cells(3).Value, Fonte08, Brushes.Black, 200, Ypos, New StringFormat)
                vSoma_Valor = vSoma_Valor + CDbl(dbg_conta_cliente.Rows(x).Cells(3).Value)
                Ypos = Ypos + 25
            End If
        Next
        vSoma_Valor = Format(vSoma_Valor, "#0.00")
        e.Graphics.DrawString("TOTAL DA CONTA", Fonte10, Brushes.Black, 0, Ypos, New StringFormat)
        e.Graphics.DrawString(Format(vSoma_Valor, "#0.00"), Fonte10, Brushes.Black, 200, Ypos, New StringFormat)

        Ypos = Ypos + 50
        e.Graphics.DrawString("RECEBEMOS O VALOR ACIMA EM: " & Format(Now, "dd/MM/yyyy"), Fonte08, Brushes.Black, 0, Ypos, New StringFormat)

        Ypos = Ypos + 50
        e.Graphics.DrawString("Fim...", Fonte08, Brushes.Black, 0, Ypos, New StringFormat)
        ' Setting HasMorePages to False ends the job after one page, so rows drawn below the page
        ' bottom are not printed.
        e.HasMorePages = False
        Fonte10.Dispose()
        Fonte08.Dispose()
        Caneta.Dispose()

    End Sub

    Private Sub cmb_conta_nome_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_conta_nome_cliente.LostFocus

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Proportional settlement of the listed installments from one typed amount. The amount must be
    ''' positive and below the open total; an amount equal to or above it changes nothing and shows
    ''' no message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Baixa As Double
        Dim x As Integer

        If txt_conta_nome_cliente.Text <> "" Then
            ' From here on, a failing statement is skipped and execution continues with the next
            ' one, including the conversion of the typed amount.
            On Error Resume Next

            ' InputBox returns text, which is converted implicitly to Double using the current
            ' culture.
            Baixa = InputBox("Informe o valor a ser abatido na conta.", "Baixa proporcional.")
            If Baixa > 0 Then
                If Baixa < CDbl(lbl_valor_em_aberto.Text) Then

                    ' Every listed row is used in grid order, and the Baixar ticks are ignored. A
                    ' row worth no more than the remainder is marked paid and subtracted. The first
                    ' row worth more than the remainder is reduced by it and the form is cleared.
                    ' Example: rows 30,00 and 50,00 with 40 entered → first paid, second reduced
                    ' by 10.
                    For x = 0 To dbg_conta_cliente.Rows.Count - 1

                        If CDbl(dbg_conta_cliente.Rows(x).Cells(3).Value) <= Baixa Then

                            CriarComando("update contas_receber set status = 'Pago' where id_titulo = ? and id_parcela = ?", dbg_conta_cliente.Rows(x).Cells(0).Value, dbg_conta_cliente.Rows(x).Cells(1).Value).Execute()
                            Baixa = Baixa - CDbl(dbg_conta_cliente.Rows(x).Cells(3).Value)

                        Else
                            ' Subtracts the remainder from both valor_principal and valor_total of
                            ' this row, with the decimal comma sent as a dot. The row keeps its
                            ' status.
                            CriarComando("update contas_receber set valor_principal = valor_principal - ?,  valor_total = valor_total - ? where id_titulo = ? and id_parcela = ?", Replace(Baixa, ",", "."), Replace(Baixa, ",", "."), dbg_conta_cliente.Rows(x).Cells(0).Value, dbg_conta_cliente.Rows(x).Cells(1).Value).Execute()

                            ' Leaving after the reduced row leaves later rows untouched and prints
                            ' no receipt for this path.
                            txt_conta_nome_cliente.Text = ""
                            cmb_conta_nome_cliente.Text = ""
                            lbl_valor_em_aberto.Text = "0,00"
                            lbl_valor_acumulado.Text = "0,00"

                            dbg_conta_cliente.Rows.Clear()
                            Exit Sub
                        End If
                    Next
                End If
            Else
                MsgBox("Informe um valor válido.", vbCritical, "Erro.")
            End If

        Else
            MsgBox("Informe o nome do cliente.", vbCritical, "Erro")
            cmb_conta_nome_cliente.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub dbg_conta_cliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_conta_cliente.CellContentClick

    End Sub

    ''' <summary>
    ''' Shows the items of the double-clicked installment's order. Column 6 holds the id_comanda
    ''' stored by bt_pesquisar, and each item adds one dbg_produto row with quantity, description,
    ''' and unit and total values to two decimals.
    ''' </summary>
    Private Sub dbg_conta_cliente_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_conta_cliente.CellDoubleClick
        dbg_produto.Rows.Clear()
        vPesquisa1 = dbg_conta_cliente.Item(6, dbg_conta_cliente.CurrentRow.Index).Value
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The recordset is opened on the command itself, which carries the connection, so no
        ' connection argument is passed.
        TBPESQ.Open(CriarComando("Select * from comanda_b where id_comanda = ?", vPesquisa1), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            While Not TBPESQ.EOF
                Dim Linha As New DataGridViewRow

                Linha.CreateCells(dbg_produto)
                Linha.Cells(0).Value = TBPESQ.Fields("quantidade").Value
                Linha.Cells(1).Value = TBPESQ.Fields("descricao_produto").Value
                Linha.Cells(2).Value = Format(TBPESQ.Fields("valor_unitario").Value, "##0.00")
                Linha.Cells(3).Value = Format(TBPESQ.Fields("valor_total").Value, "##0.00")

                dbg_produto.Rows.Add(Linha)
                TBPESQ.MoveNext()
            End While
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Takes the id before the separator of the entry built by carregar_cliente as "id -
        ' razao_social".
        txt_conta_nome_cliente.Text = Split(cmb_conta_nome_cliente.Text, " - ")(0)
        ' Clearing first makes a new search replace the listed installments rather than append to
        ' them, and restarts the open total from zero.
        dbg_conta_cliente.Rows.Clear()
        lbl_valor_em_aberto.Text = "0,00"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only installments whose status is Aberto are listed, so rows marked Pago by Button2 or
        ' Button1 drop out on the next search.
        TB.Open(CriarComando("Select * from contas_receber where id_cliente = ? and status = 'Aberto'", txt_conta_nome_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do Until TB.EOF

                ' A failing statement in a row is skipped, and the loop carries on with the next
                ' statement.
                On Error Resume Next
                'Aqui começaremos a preencher nosso DataGridView
                Dim novalinha As New DataGridViewRow()

                novalinha.CreateCells(dbg_conta_cliente)

                'Aqui vamos inserir nossos registros do Banco de dados nas linhas do DataGridView
                novalinha.Cells(0).Value = TB.Fields("id_titulo").Value
                novalinha.Cells(1).Value = TB.Fields("id_parcela").Value
                novalinha.Cells(2).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                ' Column 3 holds valor_principal, the value that Button3, Button2, Button1 and the
                ' receipt all add up.
                novalinha.Cells(3).Value = Format(TB.Fields("valor_principal").Value, "##0.00")
                ' Column 6 keeps id_comanda for dbg_conta_cliente_CellDoubleClick; it is filled
                ' here but left off the receipt.
                novalinha.Cells(6).Value = TB.Fields("id_comanda").Value
                ' The open total adds valor_total, not the valor_principal shown in column 3, so
                ' it can differ from the sum of the grid. Button1 compares the typed amount
                ' against this total.
                lbl_valor_em_aberto.Text = Format(CDbl(lbl_valor_em_aberto.Text) + TB.Fields("valor_total").Value, "#0.00")
                dbg_conta_cliente.Rows.Add(novalinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_valor_dinheiro_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_dinheiro.TextChanged

    End Sub

    ''' <summary>
    ''' SoNumeros maps the key code, and a result of 0 marks the key as handled, which keeps the
    ''' character out of the box. The other three amount fields use the same filter.
    ''' </summary>
    Private Sub txt_valor_dinheiro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_dinheiro.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_cheque_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cheque.TextChanged

    End Sub

    Private Sub txt_valor_cheque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_cheque.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_cartao_debito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_debito.TextChanged

    End Sub

    Private Sub txt_valor_cartao_debito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_cartao_debito.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_cartao_credito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_credito.TextChanged

    End Sub

    Private Sub txt_valor_cartao_credito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_cartao_credito.KeyPress
        Dim Tecla As Short
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Normalises the entry to two decimals in the current culture; for example, 12 becomes 12,00
    ''' under a comma-decimal culture. An empty box becomes 0,00, so Button2_Click can parse it.
    ''' </summary>
    Private Sub txt_valor_dinheiro_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_dinheiro.LostFocus
        Dim Valor As Double

        If txt_valor_dinheiro.Text <> "" Then

            Valor = txt_valor_dinheiro.Text
            txt_valor_dinheiro.Text = Valor.ToString("#0.00")

        Else
            txt_valor_dinheiro.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same normalisation for the cheque amount, which is also added into the payment check in
    ''' Button2_Click.
    ''' </summary>
    Private Sub txt_valor_cheque_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cheque.LostFocus
        Dim Valor As Double

        If txt_valor_cheque.Text <> "" Then

            Valor = txt_valor_cheque.Text
            txt_valor_cheque.Text = Valor.ToString("#0.00")

        Else
            txt_valor_cheque.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same normalisation for the debit card amount. Any empty entry becomes 0,00.
    ''' </summary>
    Private Sub txt_valor_cartao_debito_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cartao_debito.LostFocus
        Dim Valor As Double

        If txt_valor_cartao_debito.Text <> "" Then

            Valor = txt_valor_cartao_debito.Text
            txt_valor_cartao_debito.Text = Valor.ToString("#0.00")

        Else
            txt_valor_cartao_debito.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same normalisation for the credit card amount, the last of the four fields summed in
    ''' Button2_Click.
    ''' </summary>
    Private Sub txt_valor_cartao_credito_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_cartao_credito.LostFocus
        Dim Valor As Double

        If txt_valor_cartao_credito.Text <> "" Then

            Valor = txt_valor_cartao_credito.Text
            txt_valor_cartao_credito.Text = Valor.ToString("#0.00")

        Else
            txt_valor_cartao_credito.Text = "0,00"
        End If
    End Sub

End Class
