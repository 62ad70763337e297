''' <summary>
''' Takes payment for the tab open on frm_cad_pdv. Four amount boxes (cash, cheque, debit and
''' credit) are filtered as the user types and set to two decimals when the user leaves them, and
''' each change recomputes what is still owed or the change due against txt_total. Saving, by F2 or
''' Button1, is refused while anything is owed. Otherwise it writes a cash row, lowers stock for
''' each item not yet lowered and for its components, marks those items, writes the paid tab header,
''' prints, and clears both forms. The save reads frm_cad_pdv's controls directly, so that form must
''' still hold the tab when this one saves.
''' </summary>
Public Class frm_cad_recebimento


    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub txt_dinheiro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_dinheiro.KeyPress

        ' Asc gives the typed character's code and SoNumeros maps it. A result of 0 sets Handled,
        ' which drops the key before the box sees it.
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_dinheiro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dinheiro.LostFocus
        If txt_dinheiro.Text <> "" Then
            ' The implicit String-to-Double conversion follows the current culture, so under a
            ' comma-decimal culture "12,5" becomes 12.5 and is shown as "12,50". The "#0.00"
            ' format keeps one integer digit, so 0.5 shows as "0,50".
            Dim xValor As Double = txt_dinheiro.Text
            txt_dinheiro.Text = xValor.ToString("#0.00")
        Else
            ' An empty box becomes "0,00" so Calcular_Soma can convert every box with CDbl. The
            ' comma matches what the two-decimal format prints under a comma-decimal culture.
            txt_dinheiro.Text = "0,00"
        End If
        ' Recomputing on each leave keeps the owed or change figure in step with the amount just
        ' entered.
        Calcular_Soma()
    End Sub

    Private Sub txt_dinheiro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dinheiro.TextChanged

    End Sub

    Private Sub txt_cheque_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cheque.KeyPress
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_cheque_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cheque.LocationChanged

    End Sub

    Private Sub txt_cheque_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cheque.LostFocus
        If txt_cheque.Text <> "" Then
            ' Same conversion, formatting and empty-box reset as the cash box.
            Dim xValor As Double = txt_cheque.Text
            txt_cheque.Text = xValor.ToString("#0.00")
        Else
            txt_cheque.Text = "0,00"
        End If
        Calcular_Soma()
    End Sub

    Private Sub txt_cheque_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cheque.TextChanged

    End Sub

    Private Sub txt_debito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_debito.KeyPress
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_debito_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_debito.LostFocus
        If txt_debito.Text <> "" Then
            ' Same conversion, formatting and empty-box reset as the cash box.
            Dim xValor As Double = txt_debito.Text
            txt_debito.Text = xValor.ToString("#0.00")
        Else
            txt_debito.Text = "0,00"
        End If
        Calcular_Soma()
    End Sub

    Private Sub txt_debito_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_debito.TextChanged

    End Sub

    Private Sub txt_credito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_credito.KeyPress
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_credito_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_credito.LostFocus
        If txt_credito.Text <> "" Then
            ' Same conversion, formatting and empty-box reset as the cash box.
            Dim xValor As Double = txt_credito.Text
            txt_credito.Text = xValor.ToString("#0.00")
        Else
            txt_credito.Text = "0,00"
        End If
        Calcular_Soma()
    End Sub
    Private Sub Calcular_Soma()
        ' The remainder is the total minus all four payments, and it keeps its sign. For example,
        ' total 50,00 with cash 30,00 and debit 25,00 gives -5,00, which means 5,00 of change is
        ' due.
        txt_falta.Text = Format(CDbl(txt_total.Text) - CDbl(txt_dinheiro.Text) - CDbl(txt_cheque.Text) - CDbl(txt_debito.Text) - CDbl(txt_credito.Text), "##0.00")
        ' Only a positive remainder reads FALTA. An exact payment gives 0,00 and shows TROCO, and
        ' Salvar_Recebimento accepts it.
        If CDbl(txt_falta.Text) > 0 Then
            Label7.Text = "FALTA"

        Else
            Label7.Text = "TROCO"

        End If
    End Sub

    Private Sub txt_credito_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_credito.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_recebimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 takes the same save path as Button1, and Escape closes without saving.
        If e.KeyCode = Keys.F2 Then
            Salvar_Recebimento()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Function Sql_Texto(ByVal valor As Object) As String
        ' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal.
        ' Convert.ToString turns Nothing into an empty string.
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub Salvar_Recebimento()
        ' Any positive remainder stops the save before anything is written and sends focus back to
        ' the cash box.
        If CDbl(txt_falta.Text) > 0 Then
            MsgBox("Falta valor à receber.", MsgBoxStyle.Information, "Informação de falta")
            txt_dinheiro.Focus()
        Else
            frm_cad_pdv.Gerar_Numero_Sequencial_Comanda()
            ' Commas in amounts become dots for the SQL literals. valor_troco receives txt_falta,
            ' which is zero or negative at this point, so 5,00 of change is stored as -5.00. chave
            ' joins the hour, the emission date and the waiter id, and the date is written as
            ' yyyy/MM/dd.
            sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco, valor_fiado,valor_entrega,valor_pagamento_parcial,retira,turno,id_referencia,chave) values ('" & vCodigoCaixa & "','" & Sql_Texto(frm_cad_pdv.txt_id_garcom.Text) & "', '" & vHoraABertura & "', '" & Sql_Texto(frm_cad_pdv.txt_hora.Text) & "','" & Format(frm_cad_pdv.dt_data_emissao.Value, "yyyy/MM/dd") & "','" & Sql_Texto(Replace(txt_total.Text, ",", ".")) & "', '0', '" & Sql_Texto(Replace(txt_dinheiro.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_cheque.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_debito.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_credito.Text, ",", ".")) & "', '0','Pago','0','0','0','" & "', '" & Sql_Texto(Replace(txt_falta.Text, ",", ".")) & "', '0','0', '0','Nao','" & vTurno & "','" & Sql_Texto(frm_cad_pdv.txt_id_comanda.Text) & "', '" & Sql_Texto(frm_cad_pdv.txt_hora.Text & frm_cad_pdv.dt_data_emissao.Value & frm_cad_pdv.txt_id_garcom.Text) & "')"

            Conexao.Execute(sql)

            frm_cad_pdv.Salvando_Produtos_TB()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' With no tab id, TB is never opened, so the State checks skip both the stock loop and
            ' the Close.
            If frm_cad_pdv.txt_id_comanda.Text <> "" Then
                TB.Open("Select * from comanda_b where id_referencia = '" & Sql_Texto(frm_cad_pdv.txt_id_comanda.Text) & "' and baixa_estoque = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    TBPROD = New ADODB.Recordset
                    TBPROD.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' The product's stock is read and then written back as an absolute value.
                    ' Replace swaps the culture's decimal comma for a dot, so stock 10 minus
                    ' quantity 3 is written as '7'.
                    TBPROD.Open("Select * from produto where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' If no product matches the id, the direct update is skipped, but the item's
                    ' components below are still lowered.
                    If TBPROD.RecordCount > 0 Then
                        TBPROD.MoveFirst()
                        Dim vQuantEstAtual As Double = TBPROD.Fields("quantidade_estoque").Value
                        sql = "update produto set quantidade_estoque = '" & Replace(vQuantEstAtual - CDbl(TB.Fields("quantidade").Value), ",", ".") & "' where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'"
                        Conexao.Execute(sql)
                    End If
                    TBPROD.Close()

                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Each component lowers its own product by its quantity times the item's
                    ' quantity. For example, 0,2 × 3 is sent as '0.6' and subtracted in SQL from
                    ' the stored stock, not read first.
                    TBPesq.Open("Select * from composicao_produto where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        Do While TBPesq.EOF = False
                            sql = "update produto set quantidade_estoque = quantidade_estoque - '" & Replace(CDbl(TBPesq.Fields("quantidade").Value) * CDbl(TB.Fields("quantidade").Value), ",", ".") & "' where id_produto = '" & Sql_Texto(TBPesq.Fields("id_produto_comp").Value) & "'"
                            Conexao.Execute(sql)
                            TBPesq.MoveNext()
                        Loop
                    End If
                    TBPesq.Close()


                    TB.MoveNext()
                Loop

            End If
            ' Closes only when the recordset was opened above, which depends on the tab id.
            If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            ' Marks the items whose stock was lowered, here and in the copy the cashier reads, so a
            ' later payment of the same tab does not lower it again.
            For Each wTabela As String In New String() {"comanda_b", "comanda_b_temp"}
                ' The table name comes from the fixed two-entry array, and the tab id is passed as
                ' a parameter rather than placed in the text.
                Dim cmdBaixa As New ADODB.Command
                cmdBaixa.ActiveConnection = Conexao
                cmdBaixa.CommandText = "update " & wTabela & " set baixa_estoque = 'Sim' where id_referencia = ? and baixa_estoque = 'Nao'"
                cmdBaixa.Parameters.Append(cmdBaixa.CreateParameter("id_referencia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_pdv.txt_id_comanda.Text))
                cmdBaixa.Execute()
            Next
            ' Writes the tab header as paid, with the same total, cash id and shift as the cash
            ' row. Customer, note and delivery person are left as empty strings.
            Conexao.Execute("insert into comanda_a(id_comanda,data_emissao,valor,id_caixa,id_referencia,pago,id_cliente,observacao,id_entregador,turno) values ( '" & Sql_Texto(frm_cad_pdv.txt_id_ncomanda.Text) & "', '" & Format(frm_cad_pdv.dt_data_emissao.Value, "yyyy/MM/dd") & "','" & Sql_Texto(Replace(txt_total.Text, ",", ".")) & "','" & vCodigoCaixa & "','" & Sql_Texto(frm_cad_pdv.txt_id_comanda.Text) & "', 'Sim','" & "','" & "','" & "','" & vTurno & "')")
            ' Printing runs before anything is cleared, so it still sees the tab's data on
            ' frm_cad_pdv.
            frm_cad_pdv.Imprimir_Comanda()
            ' This form's boxes go back to "0,00" before frm_cad_pdv's tab fields are cleared and
            ' re-enabled for the next tab.
            Limpar_Form_Recebimento()
            frm_cad_pdv.Limpar_Formulario_Comanda()
            frm_cad_pdv.dbg_itens.Rows.Clear()
            frm_cad_pdv.txt_id_garcom.Text = ""
            frm_cad_pdv.txt_id_comanda.Text = ""
            frm_cad_pdv.txt_solicitar_mesa.Text = ""
            frm_cad_pdv.txt_prox_entrega.Text = ""
            frm_cad_pdv.txt_id_garcom.Enabled = True
            frm_cad_pdv.txt_id_comanda.Enabled = True
            frm_cad_pdv.txt_solicitar_mesa.Enabled = True
            ' Focus moves to the waiter id box on frm_cad_pdv before this form closes, so the next
            ' tab can be typed at once.
            frm_cad_pdv.txt_id_garcom.Focus()
            Me.Close()
        End If
    End Sub

    Private Sub Limpar_Form_Recebimento()
        txt_total.Text = "0,00"
        txt_dinheiro.Text = "0,00"
        txt_cheque.Text = "0,00"
        txt_debito.Text = "0,00"
        txt_credito.Text = "0,00"
        txt_falta.Text = "0,00"
    End Sub

    Private Sub frm_cad_recebimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is consumed and turned into a Tab with SendKeys, so it moves focus to the next
        ' control instead of acting on the current one.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_recebimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first calculation uses whatever txt_total holds when the form loads, so all five
        ' amount boxes must already contain numbers.
        Calcular_Soma()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Salvar_Recebimento()
    End Sub
End Class
