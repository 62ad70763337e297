' A Windows Forms screen for keeping receivable instalments in the contas_Receber table, with each
' row identified by a title number plus an instalment number and accessed through ADODB on the
' shared connection Conexao. Leaving the instalment or client field runs a lookup, and a record
' that is found fills the form, while amount fields reformat themselves and recompute the total
' when they lose focus. Saving inserts a new row with status 'Aberto' or updates an existing one;
' settling sets status 'Pago' with a payment date, reversal sets 'Aberto' again, and deletion asks
' for confirmation. Every statement goes through Comando_Parametros, and the recordset TB is
' shared by the client list, the lookups and the save, so each opening replaces the previous one.
Imports ADODB
Public Class frm_cad_ct_receber


#Region "Teclas de Atalho"

    ''' <summary>
    ''' Shortcut keys mirror the buttons: F2 save, F3 delete, F4 settle, F5 clear, F6 reversal, Esc
    ''' closes the form.
    ''' </summary>
    Private Sub frm_cad_ct_receber_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then          'Salvar
            Rotina_Salvar_CtReceber()

        ElseIf e.KeyCode = Keys.F3 Then        'Excluir
            Rotina_Excluir_CtReceber()

        ElseIf e.KeyCode = Keys.F4 Then   'Baixar Acao
            Rotina_Baixar_CtReceber()


        ElseIf e.KeyCode = Keys.F5 Then    'Limpar
            Limpar_Form_CtReceber()

        ElseIf e.KeyCode = Keys.F6 Then   'Extorno
            Rotina_Extorno_CtReceber()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If

    End Sub


    ''' <summary>
    ''' Enter is turned into Tab so the user moves field to field with Enter; moving focus this way
    ''' also fires the LostFocus handlers that pad keys and run lookups.
    ''' </summary>
    Private Sub frm_cad_ct_Receber_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Builds a text command on Conexao with one input varchar parameter per value, appended in
    ''' call order, so values must be passed in the same left-to-right order as the '?' marks. For
    ''' example, ("... id_titulo = ? and id_parcela = ?", "000000123", "001") gives parameters of
    ''' size 9 and 3.
    ''' </summary>
    Private Function Comando_Parametros(ByVal vComando As String, ByVal ParamArray vValores() As String) As ADODB.Command
        Dim vCmd As New ADODB.Command
        vCmd.ActiveConnection = Conexao
        vCmd.CommandText = vComando
        vCmd.CommandType = CommandTypeEnum.adCmdText
        For Each vValor As String In vValores
            ' Size is the string length with a floor of 1, so an empty string still gets a nonzero
            ' size. Every value is sent as text, which is why callers turn decimal commas into
            ' dots and format dates as yyyy-MM-dd.
            vCmd.Parameters.Append(vCmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor)), vValor))
        Next
        Return vCmd
    End Function

    Private Sub frm_cad_ct_Receber_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The client list is filled before the form is reset, so the combo already holds every
        ' name when focus lands on the title field.
        Carregar_Cliente()
        Limpar_Form_CtReceber()

    End Sub
    ''' <summary>
    ''' Fills the client combo with every razao_social in name order; the client-side cursor is what
    ''' makes RecordCount usable here.
    ''' </summary>
    Private Sub Carregar_Cliente()

        TB = New ADODB.Recordset

        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While Not TB.EOF

                cmb_nome_fornecedor.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()

            End While

        End If

    End Sub
    Private Sub txt_valor_principal_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_principal.LostFocus

        If txt_valor_principal.Text <> "" Then
            ' The text is converted to Double using the current culture, so "12,5" becomes 12.5
            ' and is shown back as "12,50"; text that is not a number raises a conversion error
            ' here.
            Dim Valor As Double = txt_valor_principal.Text

            txt_valor_principal.Text = Valor.ToString("#0.00")

        Else
            ' An empty field falls back to zero so that Calcular_Titulo always has a number to
            ' read.
            txt_valor_principal.Text = "0,00"
        End If

        Calcular_Titulo()
    End Sub


    ''' <summary>
    ''' Total = principal + interest + fine − discount, e.g. 100,00 + 2,50 + 1,00 − 5,00 gives
    ''' "98,50". All four fields must hold numeric text, which the LostFocus handlers and
    ''' Limpar_Dados_CtReceber keep in place.
    ''' </summary>
    Private Sub Calcular_Titulo()

        txt_valor_total.Text = Format((CDbl(txt_valor_principal.Text) + CDbl(txt_valor_juros.Text) + CDbl(txt_valor_multa.Text) - CDbl(txt_valor_desconto.Text)), "##0.00")

    End Sub

    Private Sub txt_valor_juros_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_juros.LostFocus
        If txt_valor_juros.Text <> "" Then
            Dim Valor As Double = txt_valor_juros.Text

            txt_valor_juros.Text = Valor.ToString("#0.00")

        Else
            txt_valor_juros.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    ''' <summary>
    ''' Unlike Limpar_Dados_CtReceber, this also wipes the title and instalment key and returns
    ''' focus to the title.
    ''' </summary>
    Private Sub Limpar_Form_CtReceber()
        txt_titulo.Text = ""
        txt_parcela.Text = ""
        Limpar_Dados_CtReceber()
        txt_titulo.Focus()
    End Sub

    ' Every field a title loads back to its empty default.
    Private Sub Limpar_Dados_CtReceber()
        ' Date pickers are not reset here; Rotina_Atualizar_CtReceber sets them to Today itself
        ' before loading.
        txt_id_fornecedor.Text = ""
        cmb_nome_fornecedor.Text = ""
        txt_valor_principal.Text = "0,00"
        txt_valor_juros.Text = "0,00"
        txt_valor_multa.Text = "0,00"
        txt_valor_desconto.Text = "0,00"
        txt_valor_total.Text = "0,00"
        txt_observacao.Text = ""
        txt_status.Text = ""
    End Sub

    Private Sub txt_valor_multa_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_multa.LostFocus
        If txt_valor_multa.Text <> "" Then
            Dim Valor As Double = txt_valor_multa.Text

            txt_valor_multa.Text = Valor.ToString("#0.00")

        Else
            txt_valor_multa.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_valor_desconto_LostFocus(sender As Object, e As System.EventArgs) Handles txt_valor_desconto.LostFocus
        If txt_valor_desconto.Text <> "" Then
            Dim Valor As Double = txt_valor_desconto.Text

            txt_valor_desconto.Text = Valor.ToString("#0.00")

        Else
            txt_valor_desconto.Text = "0,00"
        End If
        Calcular_Titulo()
    End Sub

    Private Sub txt_titulo_LostFocus(sender As Object, e As System.EventArgs) Handles txt_titulo.LostFocus

        If txt_titulo.Text <> "" Then
            ' Titles are zero-padded to 9 characters, e.g. "123" becomes "000000123", so typed
            ' keys match the stored form.
            txt_titulo.Text = txt_titulo.Text.PadLeft(9, "0")
        End If

    End Sub

    Private Sub txt_parcela_LostFocus(sender As Object, e As System.EventArgs) Handles txt_parcela.LostFocus

        If txt_parcela.Text <> "" Then
            ' Instalments are padded to 3 characters, e.g. "1" becomes "001", and the lookup runs
            ' only when an instalment was typed.
            txt_parcela.Text = txt_parcela.Text.PadLeft(3, "0")
            Rotina_Consultar_Titulo()
        End If

    End Sub


    Private Sub cmb_nome_fornecedor_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_nome_fornecedor.LostFocus
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' Matches the client by exact name; when no client matches, the id field keeps whatever it
        ' held before.
        TB.Open(Comando_Parametros("Select * from cliente where razao_social = ?", cmb_nome_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_id_fornecedor.Text = TB.Fields("id_cliente").Value


        End If
        ' The title lookup runs again so that, if the title and instalment already exist, the form
        ' shows the stored record, including its stored client.
        Rotina_Consultar_Titulo()

    End Sub

    Private Sub Rotina_Consultar_Titulo()

        ' The previous recordset is closed before TB is replaced, since the same variable serves
        ' every query on this form.
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open(Comando_Parametros("Select * from contas_Receber where id_titulo = ? and id_parcela = ?", txt_titulo.Text, txt_parcela.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When no row matches, the form keeps what the user typed, which is how a new instalment
        ' is entered.
        If TB.RecordCount > 0 Then
            Rotina_Atualizar_CtReceber()
        End If

    End Sub

    Private Sub Rotina_Atualizar_CtReceber()
        ' A field that cannot be read or assigned keeps the default set below, and the remaining
        ' fields still load.
        On Error Resume Next

        Limpar_Dados_CtReceber()
        dt_data_emissao.Value = Today
        dt_data_vencimento.Value = Today
        dt_data_pagamento.Value = Today

        ' Values come from the first row of TB as opened by Rotina_Consultar_Titulo.
        txt_id_fornecedor.Text = TB.Fields("id_cliente").Value

        cmb_nome_fornecedor.Text = TB.Fields("razao_social").Value

        dt_data_emissao.Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")

        txt_valor_principal.Text = Format(TB.Fields("valor_principal").Value, "##0.00")

        txt_valor_juros.Text = Format(TB.Fields("valor_juros").Value, "##0.00")

        txt_valor_multa.Text = Format(TB.Fields("valor_multa").Value, "##0.00")

        txt_valor_desconto.Text = Format(TB.Fields("valor_desconto").Value, "##0.00")

        ' The stored total is shown as saved, not recomputed from the amounts above.
        txt_valor_total.Text = Format(TB.Fields("valor_total").Value, "##0.00")

        dt_data_vencimento.Text = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")

        txt_status.Text = TB.Fields("status").Value

        txt_observacao.Text = TB.Fields("observacao").Value

        ' When this column cannot be read, as for an instalment never settled, the picker keeps
        ' the Today set above.
        dt_data_pagamento.Text = Format(TB.Fields("data_pagamento").Value, "dd/MM/yyyy")

    End Sub

    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar_CtReceber()

    End Sub

    Private Sub Rotina_Salvar_CtReceber()

        ' Checks run in order title, instalment, client id; the first missing one shows a message
        ' and gets focus.
        If txt_titulo.Text <> "" Then
            If txt_parcela.Text <> "" Then
                If txt_id_fornecedor.Text <> "" Then


                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient

                    TB.Open(Comando_Parametros("Select * from contas_Receber where id_titulo = ? and id_parcela = ?", txt_titulo.Text, txt_parcela.Text), , ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    ' No existing row means an insert with status 'Aberto'; data_pagamento is not
                    ' written on insert.
                    If TB.RecordCount = 0 Then

                        sql = "insert into contas_Receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Aberto')"

                        ' Twelve values fill the twelve '?' marks in column order; amounts go from
                        ' "98,50" to "98.50" and dates are sent as yyyy-MM-dd.
                        Comando_Parametros(sql, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text, cmb_nome_fornecedor.Text, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_observacao.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd")).Execute()
                        Limpar_Form_CtReceber()

                    Else
                        ' The update leaves status and data_lancamento untouched, so re-saving a
                        ' settled instalment keeps it 'Pago'.
                        sql = "update contas_Receber set valor_principal = ?, valor_juros = ?, valor_multa = ?, valor_desconto = ?, valor_total = ?, data_vencimento = ?, id_cliente = ?, razao_social = ?, observacao = ? where id_titulo = ? and id_parcela = ?"

                        ' The last two values are the title and instalment used by the WHERE
                        ' clause.
                        Comando_Parametros(sql, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_id_fornecedor.Text, cmb_nome_fornecedor.Text, txt_observacao.Text, txt_titulo.Text, txt_parcela.Text).Execute()
                        Limpar_Form_CtReceber()

                    End If


                Else
                    MsgBox("Informe o fornecedor.", vbInformation + vbOKOnly, "Informação.")
                    cmb_nome_fornecedor.Focus()
                End If
            Else
                MsgBox("Informe a parcela do título.", vbInformation + vbOKOnly, "Informação.")
                txt_parcela.Focus()

            End If
        Else
            MsgBox("Informe o numero do titulo.", vbInformation + vbOKOnly, "Informação.")
            txt_titulo.Focus()
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As System.Object, e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_CtReceber()

    End Sub

    Private Sub Rotina_Baixar_CtReceber()
        ' Only the key fields are checked; if no row has this key, the update changes nothing and
        ' no message is shown.
        If (txt_titulo.Text <> "" And txt_parcela.Text <> "") Then

            ' Marks the instalment as paid and also saves the amounts, due date and payment date
            ' shown on the form.
            sql = "update contas_Receber set valor_principal = ?, valor_juros = ?, valor_multa = ?, valor_desconto = ?, valor_total = ?, data_vencimento = ?, data_pagamento = ?, status = 'Pago', observacao = ? where id_titulo = ? and id_parcela = ?"

            Comando_Parametros(sql, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), Format(dt_data_pagamento.Value, "yyyy-MM-dd"), txt_observacao.Text, txt_titulo.Text, txt_parcela.Text).Execute()


            ' After settling, the form is cleared for the next entry.
            Limpar_Form_CtReceber()


        Else
            MsgBox("Faltam dados.", vbInformation + vbOKOnly, "Informação.")
            txt_titulo.Focus()
        End If

    End Sub

    Private Sub Rotina_Excluir_CtReceber()
        If txt_titulo.Text <> "" And txt_parcela.Text <> "" Then
            ' Deletion proceeds only on an explicit Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", vbYesNo + vbCritical, "Erro.")
            If vPergunta = vbYes Then

                Comando_Parametros("delete from contas_Receber where id_titulo = ? and id_parcela = ?", txt_titulo.Text, txt_parcela.Text).Execute()

                Limpar_Form_CtReceber()
                txt_titulo.Focus()
            End If

        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_titulo.Focus()

        End If
    End Sub

    Private Sub bt_baixar_Click(sender As System.Object, e As System.EventArgs) Handles bt_baixar.Click
        Rotina_Baixar_CtReceber()
    End Sub

    Private Sub Rotina_Extorno_CtReceber()
        If (txt_titulo.Text <> "" And txt_parcela.Text <> "") Then

            ' Status returns to 'Aberto' while data_pagamento is left as stored; unlike settling,
            ' the form is not cleared afterwards.
            sql = "update contas_Receber set valor_principal = ?, valor_juros = ?, valor_multa = ?, valor_desconto = ?, valor_total = ?, data_vencimento = ?, status = 'Aberto', observacao = ? where id_titulo = ? and id_parcela = ?"

            Comando_Parametros(sql, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_observacao.Text, txt_titulo.Text, txt_parcela.Text).Execute()


        Else
            MsgBox("Faltam dados.", vbInformation + vbOKOnly, "Informação.")
            txt_titulo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same effect as F5: clears the key and all data fields.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Limpar_Form_CtReceber()
    End Sub

    Private Sub bt_extorno_Click(sender As System.Object, e As System.EventArgs) Handles bt_extorno.Click
        Rotina_Extorno_CtReceber()
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
