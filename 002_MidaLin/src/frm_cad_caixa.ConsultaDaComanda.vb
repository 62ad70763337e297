' Loads an open tab or delivery order into the cashier form and works out its totals. It first
' reads the couvert (cover charge) settings from the empresa table. A code of up to four
' characters is zero-padded and treated as a tab or table: it is checked in mesa, its unpaid items
' are loaded from comanda_b_temp into dbg_itens, and the service fee, partial payment and couvert
' are computed. A longer code is looked up as a delivery, and the delivery fee is taken from the
' delivery table. The form-level recordsets and module variables such as vSoma_Mesa and
' vIDCODIGOCOMANDA are shared with other handlers, and the lost-focus handlers reformat money
' boxes before calling Calcular_Soma.
Imports ADODB
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command on Conexao and appends one positional adVarChar input parameter per
    ''' value, in the order given, so the values must follow the order of the '?' placeholders in
    ''' wSql. Nothing and DBNull become an empty string. The parameter size is the text length but
    ''' never below 1, so "0012" gets size 4 and "" gets size 1.
    ''' </summary>
    Private Function Criar_Comando_Consulta(ByVal wSql As String, ByVal ParamArray wValores() As Object) As ADODB.Command
        Dim wComando As New ADODB.Command
        wComando.ActiveConnection = Conexao
        wComando.CommandType = CommandTypeEnum.adCmdText
        wComando.CommandText = wSql
        For Each wValor As Object In wValores
            Dim wTexto As String = ""
            ' CStr turns numeric field values, such as an id_produto read from a recordset, into
            ' text, so every parameter is sent as varchar.
            If Not (wValor Is Nothing OrElse IsDBNull(wValor)) Then wTexto = CStr(wValor)
            wComando.Parameters.Append(wComando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(wTexto)), wTexto))
        Next
        Return wComando
    End Function

    ''' <summary>
    ''' Timer1 is switched off during the lookup and switched back on at the end. The early Exit Sub
    ''' paths return before that and leave it disabled.
    ''' </summary>
    Public Sub Consultar_Comanda()
        Timer1.Enabled = False
        TB2 = New ADODB.Recordset
        TB2.CursorLocation = CursorLocationEnum.adUseClient
        ' Only the first empresa row is read, so the couvert settings come from that single
        ' company record.
        TB2.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        TB2.MoveFirst()
        If TB2.Fields("cobrar_couvert").Value = "Sim" Then
            wCobrar_Couvert = "Sim"
            wID_Produto_Couvert = TB2.Fields("id_produto_couvert").Value
            wHora_Inicial_Couvert = TB2.Fields("hora_inicial_couvert").Value
            wHora_Final_Couvert = TB2.Fields("hora_final_couvert").Value
        Else
            ' With couvert off, the product id is emptied and both hours are zeroed, so the
            ' couvert block further down is skipped.
            wCobrar_Couvert = "Nao"
            wID_Produto_Couvert = ""
            wHora_Inicial_Couvert = "00:00:00"
            wHora_Final_Couvert = "00:00:00"
        End If
        If txt_comanda.Text <> "" Then
            ' Clears the delivery key and pending update values first, so nothing from the
            ' previously shown tab is carried into this one.
            vChave_Unica = ""
            Limpar_Valores_Atualizacao()
            If Len(txt_comanda.Text) <= 4 Then
                ' Short codes are padded to the four-digit form stored in the tables, so "7"
                ' becomes "0007". Tab "0000" with credit enabled first asks which customer it is
                ' for.
                txt_comanda.Text = txt_comanda.Text.PadLeft(4, "0")
                If wColocar_Credito = "Sim" And txt_comanda.Text = "0000" Then
                    frm_cad_caixa_informar_cliente.ShowDialog()
                End If
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                ' A blocked tab, or a daily-tab-mode tab marked cdb = "Sim", is rejected and the
                ' field is cleared. If no mesa row exists, the code goes on and loads items
                ' anyway.
                TBPESQ.Open(Criar_Comando_Consulta("Select * from mesa where id_mesa = ?", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    If TBPESQ.Fields("comanda_bloqueada").Value = "Sim" Then
                        MsgBox("Operação não permitida para uma comanda bloqueada.", vbInformation, "Verifique a comanda.")
                        txt_comanda.Text = ""
                        Exit Sub
                    End If
                    If wComandaDiaria = "Sim" Then
                        If TBPESQ.Fields("cdb").Value = "Sim" Then
                            txt_comanda.Text = ""
                            txt_comanda.Focus()
                            MsgBox("Comanda não liberada para utilização.", vbInformation, "Aviso.")
                            Exit Sub
                        End If
                    End If
                End If
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                Dim wTipo As String
                ' With only the main box filled, all unpaid items of the reference are loaded.
                ' When txt_comanda1 holds a value, it is padded too and the items are also
                ' filtered by id_mesa.
                If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then

                    ' When grouping at bill closing is on, items are sorted by description, so
                    ' equal products end up next to each other in the grid.
                    If vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Else
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao' order by descricao_produto", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    End If
                    wTipo = "0"
                Else
                    If txt_comanda1.Text <> "" Then txt_comanda1.Text = txt_comanda1.Text.PadLeft(4, "0")

                    If vAgrupar_Produto_Fechamento_Conta = "Nao" Then
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and pago = 'Nao'", txt_comanda.Text, txt_comanda1.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Else
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and pago = 'Nao' order by descricao_produto", txt_comanda.Text, txt_comanda1.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    End If
                    wTipo = "1"
                End If
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    vVALOR_GARCOM = 0
                    vSoma_Mesa = 0
                    vComanda_Mesa = ""
                    ' The tab id is taken from the first unpaid item and stored in
                    ' vIDCODIGOCOMANDA for later saving.
                    vComanda_Mesa = TBPESQ.Fields("id_comanda").Value
                    vIDCODIGOCOMANDA = TBPESQ.Fields("id_comanda").Value

                    dbg_itens.Rows.Clear()
                    While TBPESQ.EOF = False
                        ' From here on, errors anywhere in the rest of this procedure resume at
                        ' the next statement. A null field or a failed format therefore skips that
                        ' single cell instead of aborting the whole load.
                        On Error Resume Next
                        Dim row As New DataGridViewRow()
                        row.CreateCells(dbg_itens)
                        row.Cells(0).Value = TBPESQ.Fields("quantidade").Value
                        row.Cells(1).Value = TBPESQ.Fields("descricao_produto").Value
                        row.Cells(2).Value = Format(TBPESQ.Fields("valor_unitario").Value, "##0.00")
                        row.Cells(3).Value = Format(TBPESQ.Fields("valor_total").Value, "##0.00")
                        row.Cells(4).Value = TBPESQ.Fields("pedido_app").Value
                        row.Cells(6).Value = TBPESQ.Fields("id_interno").Value
                        row.Cells(7).Value = TBPESQ.Fields("horario_lcto").Value
                        row.Cells(8).Value = TBPESQ.Fields("id_usuario").Value
                        row.Cells(9).Value = TBPESQ.Fields("id_produto").Value
                        row.Cells(10).Value = TBPESQ.Fields("id_comanda").Value
                        row.Cells(11).Value = TBPESQ.Fields("observacao").Value
                        row.Cells(12).Value = TBPESQ.Fields("id_mesa").Value
                        row.Cells(13).Value = Format(TBPESQ.Fields("data_emissao").Value, "dd/MM/yyyy")

                        ' The subtotal adds every unpaid item. The service fee base only adds
                        ' items not collected by the customer whose produto row has taxa_servico =
                        ' "Sim", which costs one extra query per such item.
                        vSoma_Mesa += TBPESQ.Fields("valor_total").Value
                        If TBPESQ.Fields("cliente_retira").Value = "Nao" Then
                            TBProd = New ADODB.Recordset
                            TBProd.CursorLocation = CursorLocationEnum.adUseClient
                            TBProd.Open(Criar_Comando_Consulta("Select * from produto where id_produto = ?", TBPESQ.Fields("id_produto").Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            If TBProd.RecordCount > 0 Then
                                TBProd.MoveFirst()
                                If TBProd.Fields("taxa_servico").Value = "Sim" Then
                                    vVALOR_GARCOM += TBPESQ.Fields("valor_total").Value
                                End If
                            End If
                        End If

                        dbg_itens.Rows.Add(row)
                        TBPESQ.MoveNext()
                    End While
                    ' The mesa row is read again for money already paid. When there is a
                    ' consumption fee, the box shows the partial payment plus that fee,
                    ' overwriting the value set just before: 20 + 15 shows "35,00".
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                    TBPESQ.Open(Criar_Comando_Consulta("Select * from mesa where id_mesa = ?", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        If TBPESQ.Fields("pagamento_parcial").Value > 0 Then
                            txt_valor_pagamento_parcial.Text = Format(TBPESQ.Fields("pagamento_parcial").Value, "##0.00")
                        End If
                        If TBPESQ.Fields("taxa_consumacao").Value > 0 Then
                            txt_valor_pagamento_parcial.Text = Format(TBPESQ.Fields("pagamento_parcial").Value + TBPESQ.Fields("taxa_consumacao").Value, "#0.00")
                        End If
                        ' A non-empty table note is shown in a modal dialog before the totals are
                        ' filled in.
                        If TBPESQ.Fields("observacao").Value <> "" Then
                            frm_cad_caixa_observacao_mesa.txt_observacao.Text = ""
                            frm_cad_caixa_observacao_mesa.txt_observacao.Text = TBPESQ.Fields("observacao").Value
                            frm_cad_caixa_observacao_mesa.ShowDialog()
                        End If
                    End If
                    txt_valor_sub_total.Text = Format(vSoma_Mesa, "##0.00")
                    ' An exempt table gets a zero fee. Otherwise the fee is the commission
                    ' percentage of the fee base, so a base of 80 at 10% gives "8,00".
                    If wMesa_Isenta <> "" AndAlso wMesa_Isenta = txt_comanda.Text Then
                        txt_valor_garcom.Text = "0,00"
                    Else
                        txt_valor_garcom.Text = Format(vVALOR_GARCOM * (vComissao_Garcom / 100), "##0.00")
                    End If
                    txt_valor_desconto.Focus()

                    ' The total is re-parsed from the two formatted text boxes with CDbl under the
                    ' current culture. Subtotal 80,00 plus fee 8,00 gives "88,00", and then
                    ' Calcular_Soma runs.
                    txt_valor_total.Text = Format(CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text), "##0.00")
                    Calcular_Soma()

                Else

                End If
                ' This block also runs when the tab has no unpaid items. In that case TBPESQ is
                ' the empty item result, the field read fails, and the error is resumed past. The
                ' times are compared as zero-padded "HH:mm" strings, which order the same way as
                ' clock time, so "21:30" > "20:00".
                If wCobrar_Couvert = "Sim" Then
                    On Error Resume Next
                    If Format(CDate(lbl_hora.Text), "HH:mm") > Format(CDate(wHora_Inicial_Couvert), "HH:mm") Then
                        If Format(CDate(TBPESQ.Fields("hora_mesa_inicial").Value), "HH:mm") < Format(CDate(wHora_Final_Couvert), "HH:mm") Then
                            TBPESQ1 = New ADODB.Recordset
                            TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
                            ' The couvert dialog opens only if the couvert product is not already
                            ' among the unpaid items, so the charge is not added twice.
                            TBPESQ1.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao' and id_produto = ?", txt_comanda.Text, wID_Produto_Couvert), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            If TBPESQ1.RecordCount = 0 Then
                                frm_cad_caixa_cobrar_couvert.ShowDialog()
                            End If
                        End If
                    End If
                End If
            Else

                ' Codes longer than four characters are handled as delivery orders. The deliverer
                ' panel is shown only when that option is on, and the deliverer fields are
                ' cleared.
                If Len(txt_comanda.Text) > 4 Then
                    If vEntregador_No_Caixa = "Sim" Then
                        pnl_entregador.Visible = True
                    End If
                    lbl_cod_entregador.Text = ""
                    cmb_entregador.Text = ""

                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                    TBPESQ.Open(Criar_Comando_Consulta("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        vIDCODIGOCOMANDA = TBPESQ.Fields("id_comanda").Value
                        vSoma_Mesa = 0
                        ' For deliveries, vComanda_Mesa holds the typed code itself rather than an
                        ' id_comanda.
                        vComanda_Mesa = txt_comanda.Text
                        dbg_itens.Rows.Clear()
                        While TBPESQ.EOF = False
                            On Error Resume Next
                            Dim row As New DataGridViewRow()
                            row.CreateCells(dbg_itens)
                            row.Cells(0).Value = TBPESQ.Fields("quantidade").Value
                            row.Cells(1).Value = TBPESQ.Fields("descricao_produto").Value
                            row.Cells(2).Value = Format(TBPESQ.Fields("valor_unitario").Value, "##0.00")
                            row.Cells(3).Value = Format(TBPESQ.Fields("valor_total").Value, "##0.00")
                            row.Cells(4).Value = TBPESQ.Fields("pedido_app").Value
                            row.Cells(6).Value = TBPESQ.Fields("id_interno").Value
                            row.Cells(7).Value = TBPESQ.Fields("horario_lcto").Value
                            row.Cells(8).Value = TBPESQ.Fields("id_usuario").Value
                            row.Cells(9).Value = TBPESQ.Fields("id_produto").Value

                            vSoma_Mesa += TBPESQ.Fields("valor_total").Value

                            dbg_itens.Rows.Add(row)

                            ' Overwritten on each pass, so once the loop ends it holds the
                            ' cliente_retira of the last item.
                            vClienteRetira = TBPESQ.Fields("cliente_retira").Value
                            TBPESQ.MoveNext()
                        End While
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from mesa where id_mesa = ?", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            If TBPESQ.Fields("pagamento_parcial").Value > 0 Then
                                txt_valor_pagamento_parcial.Text = Format(TBPESQ.Fields("pagamento_parcial").Value, "##0.00")
                            End If
                        End If
                        txt_valor_sub_total.Text = Format(vSoma_Mesa, "##0.00")
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                        ' The delivery row is matched by phone number. Its fee goes into the
                        ' service fee box and its chave_unica is kept in vChave_Unica. With no
                        ' open delivery the fee is "0,00".
                        TBPESQ.Open(Criar_Comando_Consulta("Select * from delivery where telefone = ? and pago = 'Nao'", txt_comanda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            txt_valor_garcom.Text = Format(TBPESQ.Fields("valor_taxa").Value, "#0.00")
                            vChave_Unica = TBPESQ.Fields("chave_unica").Value
                        Else
                            txt_valor_garcom.Text = "0,00"
                        End If
                        txt_valor_total.Text = Format(CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text), "##0.00")
                        Calcular_Soma()
                    End If

                Else

                    Exit Sub
                End If
            End If
        End If
        ' Reached on every path that did not exit early, including a short tab with no items,
        ' where the open-tables list is still refreshed.
        txt_valor_desconto.Focus()
        Carregar_Mesa_Aberta_1()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Launches the couvert product on the current tab, or on tab "0000" when none is typed. The
    ''' product is looked up only when a couvert product id is configured. Quantity is forced to 1,
    ''' then Efetuar_Conta computes the line and Rotina_Salvar_Comanda saves it, in that order.
    ''' </summary>
    Public Sub Cobrar_Couvert_Artistico()
        txt_id_produto.Text = wID_Produto_Couvert
        If txt_comanda.Text <> "" Then

            If txt_id_produto.Text <> "" Then
                Consultar_Produto_Geral()
            End If
        Else
            txt_comanda.Text = "0000"

            If txt_id_produto.Text <> "" Then
                Consultar_Produto_Geral()
            End If
        End If
        txt_quantidade.Text = "1"
        Efetuar_Conta()
        Rotina_Salvar_Comanda()
        txt_observacao_produto.Focus()
        txt_comanda.Focus()
        ' Resizes the entry panel to a fixed size once the launch is done.
        pnl_lancamento.Size = New Size(584, 76)
    End Sub

    Private Sub txt_valor_total_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' SoNumeros returns 0 for a key it rejects, and setting Handled drops that key before it
        ' reaches the box.
        Dim LKey As Short = Asc(e.KeyChar)
        LKey = SoNumeros(LKey)
        If LKey = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_total_LostFocus(sender As Object, e As System.EventArgs)
        ' Calcular_Soma runs before the subtotal is reformatted. The implicit String-to-Double
        ' conversion follows the current culture, and an empty box becomes "0,00".
        Calcular_Soma()
        If txt_valor_sub_total.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_sub_total.Text
            txt_valor_sub_total.Text = CS.ToString("#0.00")
        Else
            txt_valor_sub_total.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_desconto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_desconto.KeyPress
        Dim LKey As Short = Asc(e.KeyChar)
        LKey = SoNumeros(LKey)
        If LKey = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_desconto_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_desconto.LostFocus
        ' Formats to two decimals and then turns any "." into ",", so the box always shows a comma
        ' decimal. An empty box becomes "0,00", after which the totals are recalculated.
        If txt_valor_desconto.Text <> "" Then
            Dim C As Double
            C = txt_valor_desconto.Text
            txt_valor_desconto.Text = C.ToString("#0.00")
        Else
            txt_valor_desconto.Text = "0,00"
        End If
        txt_valor_desconto.Text = Replace(txt_valor_desconto.Text, ".", ",")
        Calcular_Soma()
    End Sub

    Private Sub txt_valor_dinheiro_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_dinheiro.KeyPress
        Dim LKey As Short = Asc(e.KeyChar)
        LKey = SoNumeros(LKey)
        If LKey = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_dinheiro_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_dinheiro.LostFocus
        ' The dot is replaced before parsing, so under a comma-decimal culture "12.5" becomes
        ' "12,5" and then "12,50".
        txt_valor_dinheiro.Text = Replace(txt_valor_dinheiro.Text, ".", ",")
        If txt_valor_dinheiro.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_dinheiro.Text
            txt_valor_dinheiro.Text = CS.ToString("#0.00")
        Else
            txt_valor_dinheiro.Text = "0,00"
        End If
        Calcular_Soma()
    End Sub

    Private Sub txt_valor_cheque_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_cheque.KeyPress
        Dim LKey As Short = Asc(e.KeyChar)
        LKey = SoNumeros(LKey)
        If LKey = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_cheque_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_cheque.LostFocus
        ' Follows the same steps as the cash box: replace the dot, parse, format to two decimals
        ' or use "0,00", then recalculate the totals.
        txt_valor_cheque.Text = Replace(txt_valor_cheque.Text, ".", ",")
        If txt_valor_cheque.Text <> "" Then
            Dim CS As Double
            CS = txt_valor_cheque.Text
            txt_valor_cheque.Text = CS.ToString("#0.00")
        Else
            txt_valor_cheque.Text = "0,00"
        End If
        Calcular_Soma()
    End Sub

    Private Sub txt_valor_cartao_debito_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_cartao_debito.KeyPress
        ' Applies the same SoNumeros filter to the debit card box.
        Dim LKey As Short = Asc(e.KeyChar)
        LKey = SoNumeros(LKey)
        If LKey = 0 Then e.Handled = True
    End Sub

End Class
