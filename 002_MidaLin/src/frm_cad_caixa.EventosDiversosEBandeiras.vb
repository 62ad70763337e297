' Event handlers for a cashier form built on shared ADO recordsets (TB, TBPESQ, TBPESQ1) opened
' over the shared connection Conexao with client-side cursors. The handlers sum the unpaid items
' of tabs per table, check a user's permission to open the cashier, fill the table grid from open
' tables and unpaid deliveries, and check payment values before the coupon dialog opens. They also
' send stored files to the chosen printer path and record which card brand received the debit or
' credit amount. Values pass to other forms through shared variables such as vPesquisa and the
' wCancel and wExcluir fields. Each handler sets those variables before it opens the form that
' reads them.
Imports System.Drawing.Printing
Imports System.IO
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text of up to four characters is treated as a reference: the handler lists each table with
    ''' unpaid rows and its total. Longer text is passed to the customer search form. Empty text
    ''' only shows a prompt.
    ''' </summary>
    Private Sub txt_comanda_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles txt_comanda.MouseDoubleClick
        Dim vTotal As Double
        If txt_comanda.Text <> "" Then
            If Len(txt_comanda.Text) <= 4 Then
                ' TBPESQ is shared, so replacing it here also replaces the recordset that any
                ' other code in the form reads through that variable.
                TBPESQ = New Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                If txt_comanda.Text <> "" Then
                    Dim cmdPesq As New ADODB.Command
                    cmdPesq.ActiveConnection = Conexao
                    ' The value is bound as a parameter. Rows with an empty id_mesa are left out,
                    ' and ordering by id_mesa puts each table's rows next to each other so the
                    ' loop can find a new table by comparing with the previous id.
                    cmdPesq.CommandText = "Select * from comanda_b_temp where id_referencia = ? and id_mesa <> '' and pago = 'Nao' order by id_mesa"
                    cmdPesq.Parameters.Append(cmdPesq.CreateParameter("id_referencia", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, txt_comanda.Text))
                    ' With a client-side cursor, ADO gives a static cursor whatever type it asks
                    ' for, so RecordCount holds the real row count.
                    TBPESQ.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' vPesquisa builds the message text, and vPesquisa1 remembers the previous
                        ' row's table id so that each table is summed and listed once.
                        vPesquisa = ""
                        vPesquisa1 = ""
                        Do While Not TBPESQ.EOF
                            ' From here a statement that raises an error is skipped and execution
                            ' goes on with the next one, so one bad row does not end the listing.
                            On Error Resume Next
                            ' Only the first row of each run of equal id_mesa values starts the
                            ' per-table query. The rows after it in the same run are passed over.
                            If TBPESQ.Fields("id_mesa").Value <> vPesquisa1 Then
                                TBPESQ1 = New Recordset
                                TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
                                Dim cmdPesq1 As New ADODB.Command
                                cmdPesq1.ActiveConnection = Conexao
                                ' The second query takes every unpaid row for this reference and
                                ' table, so the total covers all of that table's items and not
                                ' only the current row.
                                cmdPesq1.CommandText = "Select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and pago = 'Nao'"
                                cmdPesq1.Parameters.Append(cmdPesq1.CreateParameter("id_referencia", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TBPESQ.Fields("id_referencia").Value))
                                cmdPesq1.Parameters.Append(cmdPesq1.CreateParameter("id_mesa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TBPESQ.Fields("id_mesa").Value))
                                TBPESQ1.Open(cmdPesq1, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPESQ1.RecordCount > 0 Then
                                    TBPESQ1.MoveFirst()
                                    vTotal = 0
                                    Do While Not TBPESQ1.EOF
                                        vTotal = vTotal + TBPESQ1.Fields("valor_total").Value
                                        TBPESQ1.MoveNext()
                                    Loop
                                    ' Adds vComissao_Garcom as a percentage of the item sum: items
                                    ' totalling 80 with a value of 10 give 80 + 80 / 100 * 10 =
                                    ' 88.
                                    vTotal = vTotal + (vTotal / 100 * vComissao_Garcom)
                                End If
                                ' Each line holds the table id, two spaces, "Valor: " and the
                                ' total in the current culture's currency format, and ends with a
                                ' carriage return so the message shows one table per line.
                                vPesquisa = vPesquisa & TBPESQ.Fields("id_mesa").Value & "  " & "Valor: " & Format(vTotal, "currency") & vbCr
                            End If
                            vPesquisa1 = TBPESQ.Fields("id_mesa").Value
                            TBPESQ.MoveNext()
                        Loop
                        ' A single message box shows every table at once. When the first query
                        ' finds no rows, no message appears.
                        MsgBox(vPesquisa)
                    End If
                End If

            Else
                ' The search form is shown first, and then its phone label receives the typed
                ' text, so Consultar_Cadastro runs with that text already in place.
                frm_pesq_cad_cliente_caixa.Show()
                frm_pesq_cad_cliente_caixa.lbl_telefone.Text = txt_comanda.Text
                Call frm_pesq_cad_cliente_caixa.Consultar_Cadastro()

            End If
        Else
            MsgBox("Escolha uma mesa para pesquisa.", MsgBoxStyle.Information, "Informação.")
        End If

    End Sub

    ''' <summary>
    ''' When focus leaves the user box, the permissao row for that id is read. If abre_caixa is "0",
    ''' the box is cleared and gets focus again so another user must be entered. If no row is found,
    ''' nothing happens and the entry stays.
    ''' </summary>
    Private Sub txt_usuario_LostFocus(sender As Object, e As EventArgs) Handles txt_usuario.LostFocus
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmdPermissao As New ADODB.Command
        cmdPermissao.ActiveConnection = Conexao
        cmdPermissao.CommandText = "select * from permissao where id_usuario = ?"
        cmdPermissao.Parameters.Append(cmdPermissao.CreateParameter("id_usuario", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, txt_usuario.Text))
        TB.Open(cmdPermissao, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            If TB.Fields("abre_caixa").Value = "0" Then
                MsgBox("Sem permissão para abrir caixa. Tente outro usuário.", MsgBoxStyle.Information, "Informação.")
                txt_usuario.Text = ""
                txt_usuario.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches between the flow panel and the grid. It acts only when exactly one of them is
    ''' visible, so when both are visible or both are hidden nothing changes.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If flow_mesas.Visible = True And dbg_mesas.Visible = False Then
            flow_mesas.Visible = False
            dbg_mesas.Visible = True
        ElseIf flow_mesas.Visible = False And dbg_mesas.Visible = True Then
            flow_mesas.Visible = True
            dbg_mesas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Consultar_Comanda runs before the check. The partial payment button is then enabled only
    ''' while txt_comanda1 is empty.
    ''' </summary>
    Private Sub txt_comanda1_LostFocus(sender As Object, e As EventArgs) Handles txt_comanda1.LostFocus
        Call Consultar_Comanda()

        If txt_comanda1.Text <> "" Then
            bt_pagamento_parcial.Enabled = False
        Else
            bt_pagamento_parcial.Enabled = True
        End If


    End Sub

    Private Sub br_Sair_reimpressao_caixa_Click(sender As Object, e As EventArgs) Handles br_Sair_reimpressao_caixa.Click
        pnl_reimprimir_caixa.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the file whose path is in column 2 of the selected row to the destination typed in
    ''' the printer combo, and overwrites it if present. Because of On Error Resume Next, a failure
    ''' such as no current row or a missing file ends the handler silently.
    ''' </summary>
    Private Sub bt_reimprimir_caixa_Click(sender As Object, e As EventArgs) Handles bt_reimprimir_caixa.Click
        On Error Resume Next
        Dim vOrigemImp As String
        vOrigemImp = dbg_caixa_af.Item(2, dbg_caixa_af.CurrentRow.Index).Value
        File.Copy(vOrigemImp, cmb_impressora_caixa.Text, True)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

    End Sub

    Private Sub PrintDocument2_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument2.PrintPage

    End Sub

    ''' <summary>
    ''' Copies the current row's cells into shared variables that the cancel code reads later:
    ''' column 9 is the product id, 7 and 8 go to the time and garcom variables, 6 is the item to
    ''' remove, 0 is the quantity and 1 is the description. The values come from CurrentRow and not
    ''' from e.RowIndex.
    ''' </summary>
    Private Sub dbg_itens_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_itens.CellContentClick
        wCancelIdReferencia = txt_comanda.Text
        wCancelIdProduto = dbg_itens.Item(9, dbg_itens.CurrentRow.Index).Value
        wCancelIDHorario = dbg_itens.Item(7, dbg_itens.CurrentRow.Index).Value
        wCancelPago = "Nao"
        wCancelIDGarcom = dbg_itens.Item(8, dbg_itens.CurrentRow.Index).Value
        vStringCancelamentoProduto = ""

        wIdProdutoExcluir = ""
        wQuantidadeExcluir = ""
        wDescricaoProdutoExcluir = ""
        vItemAExcluir = dbg_itens.Item(6, dbg_itens.CurrentRow.Index).Value
        wIdProdutoExcluir = dbg_itens.Item(9, dbg_itens.CurrentRow.Index).Value
        wQuantidadeExcluir = dbg_itens.Item(0, dbg_itens.CurrentRow.Index).Value
        wDescricaoProdutoExcluir = dbg_itens.Item(1, dbg_itens.CurrentRow.Index).Value
        ' Quantity 2 and description "Suco" give "2 - Suco".
        vStringCancelamentoProduto = dbg_itens.Item(0, dbg_itens.CurrentRow.Index).Value & " - " & dbg_itens.Item(1, dbg_itens.CurrentRow.Index).Value

    End Sub

    Private Sub dbg_itens_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_itens.CellDoubleClick
        ' vPesquisa gets column 6 before the transfer form opens modally, so that form can read
        ' the chosen item. Setting it after ShowDialog would leave the old value in place while
        ' the dialog is open.
        vPesquisa = dbg_itens.Item(6, dbg_itens.CurrentRow.Index).Value
        frm_cad_transferencia_produto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds fixed paths under c:\MidaLin\SAT. It then passes the activation code text, the full
    ''' file path of 000001-CFe.xml in CaixadeEntrada and the aprovados folder to EnviarDadosVenda,
    ''' with 0 and two empty strings for the last three arguments. NomeArquivoAprovado and
    ''' VugoparaAprovados hold the same folder, and only the first is passed.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click


        Dim NomeArquivoCaixa As String
        Dim NomeArquivoAprovado As String
        Dim VugoparaAprovados As String

        vARQUIVOCUPOM = "000001-CFe.xml"
        NomeArquivoCaixa = "c:\MidaLin\SAT\CaixadeEntrada\" & vARQUIVOCUPOM
        NomeArquivoAprovado = "c:\MidaLin\SAT\aprovados\"
        VugoparaAprovados = "c:\MidaLin\SAT\aprovados\"

        Dim WELDERIO As TelmeTo.SalesDataSender = New TelmeTo.SalesDataSender

        WELDERIO.EnviarDadosVenda(CMB_IMPFISCALCODIGOATIVACAO.Text, NomeArquivoCaixa, NomeArquivoAprovado, 0, "", "")
    End Sub

    ''' <summary>
    ''' Does the same copy as the reprint button but without On Error Resume Next, so an exception
    ''' from File.Copy is raised to the caller of the event.
    ''' </summary>
    Private Sub dbg_caixa_af_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_caixa_af.CellDoubleClick
        Dim vOrigemImp1 As String
        vOrigemImp1 = dbg_caixa_af.Item(2, dbg_caixa_af.CurrentRow.Index).Value

        File.Copy(vOrigemImp1, cmb_impressora_caixa.Text, True)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so no event reaches it unless it is attached with
    ''' AddHandler. It drops the keystroke whenever SoNumeros returns 0 for its character code.
    ''' </summary>
    Private Sub txt_valor_sangria_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim intchar As Short = Asc(e.KeyChar)
        intchar = SoNumeros(intchar)
        If intchar = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' With no tab entered, at least one payment box must be nonzero before the coupon dialog
    ''' opens. The boxes are compared with 0 through late-bound conversion, so each box must hold
    ''' text that converts to a number.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If txt_comanda.Text = "" Then
            If txt_valor_dinheiro.Text = 0 And txt_valor_cheque.Text = 0 And txt_valor_cartao_debito.Text = 0 And txt_valor_cartao_credito.Text = 0 And txt_valor_ticket.Text = 0 And txt_valor_app_delivery.Text = 0 And txt_valor_assina.Text = 0 Then
                MsgBox("Informe como será feito o recebimento do consumo. ", MsgBoxStyle.Information, "Informe")
                txt_valor_dinheiro.Focus()
                Exit Sub
            End If
        End If
        ' Totals of 10000 or above stop here, and no coupon dialog opens.
        If txt_valor_total.Text >= 10000 Then
            MsgBox("Operação não permitida. Cupom fiscal não pode ter valor igual ou superior a R$10.000,00. Para o valor em questão, emita uma NF-E (Danfe).", MsgBoxStyle.Critical, "Aviso de irregularidade.")
            Exit Sub
        Else
            ' The help value sums only cash, cheque, debit and credit. Ticket, app delivery and
            ' assina are left out, so 50 cash plus 30 debit plus 20 ticket gives 80.
            vValorHelpCupom = 0
            vValorHelpCupom = CDbl(txt_valor_dinheiro.Text) + CDbl(txt_valor_cheque.Text) + CDbl(txt_valor_cartao_debito.Text) + CDbl(txt_valor_cartao_credito.Text)

            ' The dialog's GroupBox1 is hidden when a tab is entered and shown for a sale without
            ' a tab.
            If txt_comanda.Text <> "" Then
                frm_cad_caixa_cupom_fiscal.GroupBox1.Visible = False
            Else
                frm_cad_caixa_cupom_fiscal.GroupBox1.Visible = True
            End If

            ' The print-coupon box starts checked only when vImp_Cupom_Aut is exactly "Sim".
            If vImp_Cupom_Aut = "Sim" Then
                frm_cad_caixa_cupom_fiscal.chk_imp_cupom_fiscal.Checked = True
            Else
                frm_cad_caixa_cupom_fiscal.chk_imp_cupom_fiscal.Checked = False
            End If

            ' The service tax box is checked when the waiter value converts to a number above
            ' zero.
            If txt_valor_garcom.Text > 0 Then
                frm_cad_caixa_cupom_fiscal.chk_taxa_servico.Checked = True
            Else
                frm_cad_caixa_cupom_fiscal.chk_taxa_servico.Checked = False
            End If
            ' The dialog is the form's default instance, which keeps its controls between
            ' openings. These fields are cleared so that values from the last coupon do not carry
            ' over.
            frm_cad_caixa_cupom_fiscal.txt_valor_cupom.Text = ""
            frm_cad_caixa_cupom_fiscal.cmb_forma_pagamento_cupom.Text = ""
            frm_cad_caixa_cupom_fiscal.txt_cpf.Text = ""
            ' On Error Resume Next covers only the dialog call that follows, so an error raised
            ' while the dialog opens does not end the handler with an exception.
            On Error Resume Next
            frm_cad_caixa_cupom_fiscal.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Changes dots already in the box to commas on each key press, for example "12.5" to "12,5".
    ''' Setting Text moves the caret, so its position is saved first and restored afterwards. A dot
    ''' typed by this key is inserted after the handler runs, so it is converted on the next key or
    ''' on leaving the box.
    ''' </summary>
    Private Sub txt_valor_app_delivery_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_app_delivery.KeyPress
        Dim vPosCursor As Integer = txt_valor_app_delivery.SelectionStart
        txt_valor_app_delivery.Text = Replace(txt_valor_app_delivery.Text, ".", ",")
        txt_valor_app_delivery.SelectionStart = vPosCursor
        Dim intchar As Short = Asc(e.KeyChar)
        intchar = SoNumeros(intchar)

        If intchar = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' On leaving the box, the text is converted to Double and written back with two decimals and
    ''' the current culture's separator, so "7,5" becomes "7,50" under a comma culture. An empty box
    ''' becomes "0,00". Calcular_Soma then runs with the new value.
    ''' </summary>
    Private Sub txt_valor_app_delivery_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_app_delivery.LostFocus
        If txt_valor_app_delivery.Text <> "" Then
            Dim vValorApp As Double

            vValorApp = txt_valor_app_delivery.Text
            txt_valor_app_delivery.Text = vValorApp.ToString("#0.00")
        Else
            txt_valor_app_delivery.Text = "0,00"

        End If

        Call Calcular_Soma()

    End Sub

    Private Sub txt_valor_app_delivery_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_app_delivery.TextChanged

    End Sub

    Private Sub txt_valor_ticket_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_ticket.TextChanged


    End Sub

    ''' <summary>
    ''' Rebuilds dbg_mesas with one row per open table followed by one row per unpaid delivery.
    ''' Columns 0 to 4 hold the id, start time, last order time, closing order and customer name or
    ''' linked ids.
    ''' </summary>
    Private Sub Preencher_Grade_Mesas()
        Dim wConc As String
        Dim vHora_Inicio, vHora_Fim As Date
        dbg_mesas.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim vConta As TimeSpan
                ' From here a statement that raises an error is skipped, so a table with an
                ' unreadable field is still added with the cells that were set.
                On Error Resume Next
                vHora_Inicio = TB.Fields("hora_mesa_inicial").Value
                vHora_Fim = TB.Fields("hora_ultimo_pedido").Value
                vConta = vHora_Fim.Subtract(vHora_Inicio)

                Dim row = New DataGridViewRow
                row.CreateCells(dbg_mesas)
                row.Cells(0).Value = TB.Fields("id_mesa").Value
                ' "HH" is the 24-hour hour, so 14:30 shows as 14:30.
                row.Cells(1).Value = Format(TB.Fields("hora_mesa_inicial").Value, "HH:mm")
                row.Cells(2).Value = Format(TB.Fields("hora_ultimo_pedido").Value, "HH:mm")
                row.Cells(3).Value = TB.Fields("pedido_fechamento").Value


                ' When vVerificarComandaMesa is "Sim", the handler finds unpaid comanda_b_temp
                ' rows whose reference equals this table's id and collects their distinct id_mesa
                ' values.
                If vVerificarComandaMesa = "Sim" Then

                    TBPESQ = New Recordset
                    TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                    Dim cmdMesa As New ADODB.Command
                    cmdMesa.ActiveConnection = Conexao
                    cmdMesa.CommandText = "Select * from comanda_b_temp where id_referencia = ? and id_mesa <> '' and pago = 'Nao' order by id_mesa"
                    cmdMesa.Parameters.Append(cmdMesa.CreateParameter("id_referencia", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TB.Fields("id_mesa").Value))
                    TBPESQ.Open(cmdMesa, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        vPesquisa = ""
                        Do While Not TBPESQ.EOF

                            ' This query orders by id_mesa, so a repeated table's rows are
                            ' adjacent and merged.
                            If TBPESQ.Fields("id_mesa").Value <> vPesquisa Then

                                ' Each new id is added after a space. Ids 5, 5 and 7 in order give
                                ' " 5 7". Before its first assignment, wConc is Nothing, and
                                ' Nothing joins as an empty string.
                                wConc = wConc & " " & TBPESQ.Fields("id_mesa").Value
                                vPesquisa = TBPESQ.Fields("id_mesa").Value
                            End If

                            TBPESQ.MoveNext()
                        Loop
                    End If

                End If

                ' Column 4 shows the customer name when there is one, and otherwise the collected
                ' ids.
                If TB.Fields("nome_cliente").Value <> "" Then
                    row.Cells(4).Value = TB.Fields("nome_cliente").Value
                Else
                    row.Cells(4).Value = wConc
                End If
                ' wConc is reset here so the next table does not inherit this table's ids.
                wConc = ""
                dbg_mesas.Rows.Add(row)

                TB.MoveNext()
            Loop
        Else
            dbg_mesas.Rows.Clear()
        End If

        ' Unpaid deliveries go into the same grid after the tables: the phone in column 0, order
        ' and departure times in columns 1 and 2, and the name in column 4. Column 3 stays empty.
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim rowDelivery = New DataGridViewRow

                On Error Resume Next

                rowDelivery.CreateCells(dbg_mesas)
                rowDelivery.Cells(0).Value = TB.Fields("telefone").Value
                rowDelivery.Cells(1).Value = Format(TB.Fields("horario_pedido").Value, "HH:mm")
                rowDelivery.Cells(2).Value = Format(TB.Fields("horario_saida").Value, "HH:mm")
                rowDelivery.Cells(4).Value = TB.Fields("nome_cliente").Value

                dbg_mesas.Rows.Add(rowDelivery)
                TB.MoveNext()
            Loop
        End If

    End Sub

    Private Sub bt_imprimir_conta_MouseLeave(sender As Object, e As EventArgs) Handles bt_imprimir_conta.MouseLeave

    End Sub

    Private Sub bt_imprimir_conta_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_imprimir_conta.MouseMove

    End Sub

    Private Sub bt_pagamento_parcial_MouseHover(sender As Object, e As EventArgs) Handles bt_pagamento_parcial.MouseHover

    End Sub

    Private Sub bt_pagamento_parcial_MouseLeave(sender As Object, e As EventArgs) Handles bt_pagamento_parcial.MouseLeave

    End Sub

    Private Sub Button10_MouseHover(sender As Object, e As EventArgs) Handles Button10.MouseHover

    End Sub

    Private Sub Button10_MouseLeave(sender As Object, e As EventArgs) Handles Button10.MouseLeave

    End Sub

    Private Sub bt_juncao_mesa_MouseHover(sender As Object, e As EventArgs) Handles bt_juncao_mesa.MouseHover

    End Sub

    Private Sub bt_juncao_mesa_MouseLeave(sender As Object, e As EventArgs) Handles bt_juncao_mesa.MouseLeave

    End Sub

    Private Sub bt_cancelar_item_MouseHover(sender As Object, e As EventArgs) Handles bt_cancelar_item.MouseHover

    End Sub

    Private Sub bt_cancelar_item_MouseLeave(sender As Object, e As EventArgs) Handles bt_cancelar_item.MouseLeave

    End Sub

    Private Sub bt_entrada_avulsa_MouseHover(sender As Object, e As EventArgs) Handles bt_entrada_avulsa.MouseHover

    End Sub

    Private Sub bt_entrada_avulsa_MouseLeave(sender As Object, e As EventArgs) Handles bt_entrada_avulsa.MouseLeave

    End Sub

    Private Sub bt_sangria_MouseHover(sender As Object, e As EventArgs) Handles bt_sangria.MouseHover

    End Sub

    Private Sub bt_sangria_MouseLeave(sender As Object, e As EventArgs) Handles bt_sangria.MouseLeave

    End Sub

    Private Sub bt_aferir_MouseHover(sender As Object, e As EventArgs) Handles bt_aferir.MouseHover

    End Sub

    Private Sub bt_aferir_MouseLeave(sender As Object, e As EventArgs) Handles bt_aferir.MouseLeave

    End Sub

    Private Sub bt_fechar_caixa_MouseHover(sender As Object, e As EventArgs) Handles bt_fechar_caixa.MouseHover

    End Sub

    Private Sub bt_fechar_caixa_MouseLeave(sender As Object, e As EventArgs) Handles bt_fechar_caixa.MouseLeave

    End Sub

    Private Sub bt_limpar_MouseHover(sender As Object, e As EventArgs) Handles bt_limpar.MouseHover

    End Sub

    Private Sub bt_limpar_MouseLeave(sender As Object, e As EventArgs) Handles bt_limpar.MouseLeave

    End Sub

    Private Sub Button4_MouseLeave(sender As Object, e As EventArgs) Handles Button4.MouseLeave

    End Sub

    Private Sub Button3_MouseLeave(sender As Object, e As EventArgs) Handles Button3.MouseLeave

    End Sub

    Private Sub bt_pagamento_parcial_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_pagamento_parcial.MouseMove

    End Sub

    Private Sub Button10_MouseMove(sender As Object, e As MouseEventArgs) Handles Button10.MouseMove

    End Sub

    Private Sub bt_juncao_mesa_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_juncao_mesa.MouseMove

    End Sub

    Private Sub bt_cancelar_item_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_cancelar_item.MouseMove

    End Sub

    Private Sub bt_entrada_avulsa_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_entrada_avulsa.MouseMove

    End Sub

    Private Sub bt_sangria_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_sangria.MouseMove

    End Sub

    Private Sub bt_aferir_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_aferir.MouseMove

    End Sub

    Private Sub bt_fechar_caixa_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_fechar_caixa.MouseMove

    End Sub

    Private Sub bt_limpar_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_limpar.MouseMove

    End Sub

    Private Sub bt_limpar_MouseUp(sender As Object, e As MouseEventArgs) Handles bt_limpar.MouseUp

    End Sub

    Private Sub Button4_MouseMove(sender As Object, e As MouseEventArgs) Handles Button4.MouseMove

    End Sub

    Private Sub Button3_MouseMove(sender As Object, e As MouseEventArgs) Handles Button3.MouseMove

    End Sub

    Private Sub txt_valor_assina_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_assina.TextChanged

    End Sub

    Private Sub bt_abrir_MouseLeave(sender As Object, e As EventArgs) Handles bt_abrir.MouseLeave

    End Sub

    Private Sub bt_abrir_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_abrir.MouseMove

    End Sub

    Private Sub bt_sair_MouseLeave(sender As Object, e As EventArgs) Handles bt_sair.MouseLeave

    End Sub

    Private Sub bt_sair_MouseMove(sender As Object, e As MouseEventArgs) Handles bt_sair.MouseMove

    End Sub


    Private Sub txt_valor_cartao_debito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_debito.TextChanged
    End Sub


    Private Sub txt_valor_cartao_credito_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_cartao_credito.TextChanged

    End Sub

    ''' <summary>
    ''' Behaviour depends on lbl_tipo_cartao. For "DÉBITO" the debit amount is stored and focus
    ''' moves to the credit box. For "CRÉDITO" the credit amount is stored and focus moves to the
    ''' ticket box. Any other label text changes nothing and leaves the panel open.
    ''' </summary>
    Private Sub bt_mastercard_Click(sender As Object, e As EventArgs) Handles bt_mastercard.Click
        If lbl_tipo_cartao.Text = "DÉBITO" Then
            ' Choosing a brand clears the other brands' values, so only one brand holds the
            ' amount.
            vDebito_Mastercard = txt_valor_cartao_debito.Text
            vDebito_Visa = 0
            vDebito_Elo = 0
            vDebito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_cartao_credito.Focus()
        ElseIf lbl_tipo_cartao.Text = "CRÉDITO" Then
            vCredito_Mastercard = txt_valor_cartao_credito.Text
            vCredito_Visa = 0
            vCredito_Elo = 0
            vCredito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_ticket.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Mastercard: Visa takes the amount from the box that matches the label, and the
    ''' other three brands for that card type are set to zero.
    ''' </summary>
    Private Sub bt_visa_Click(sender As Object, e As EventArgs) Handles bt_visa.Click
        If lbl_tipo_cartao.Text = "DÉBITO" Then
            vDebito_Visa = txt_valor_cartao_debito.Text
            vDebito_Mastercard = 0
            vDebito_Elo = 0
            vDebito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_cartao_credito.Focus()
        ElseIf lbl_tipo_cartao.Text = "CRÉDITO" Then
            vCredito_Visa = txt_valor_cartao_credito.Text
            vCredito_Mastercard = 0
            vCredito_Elo = 0
            vCredito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_ticket.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same flow for Elo. Because the other brands are zeroed, a later brand click replaces an
    ''' earlier one, so clicking Visa after Elo leaves only Visa with the amount.
    ''' </summary>
    Private Sub bt_elo_Click(sender As Object, e As EventArgs) Handles bt_elo.Click

        If lbl_tipo_cartao.Text = "DÉBITO" Then
            vDebito_Elo = txt_valor_cartao_debito.Text
            vDebito_Mastercard = 0
            vDebito_Visa = 0
            vDebito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_cartao_credito.Focus()
        ElseIf lbl_tipo_cartao.Text = "CRÉDITO" Then
            vCredito_Elo = txt_valor_cartao_credito.Text
            vCredito_Mastercard = 0
            vCredito_Visa = 0
            vCredito_Outros = 0
            pnl_cartao.Visible = False
            txt_valor_ticket.Focus()
        End If
    End Sub
End Class
