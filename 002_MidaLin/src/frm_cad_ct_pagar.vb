' Windows form for entering and settling accounts-payable installments, keyed by title number,
' installment number and supplier id. Choosing a supplier looks up its id, then loads any matching
' installment into the fields. Save inserts one installment or a range, or updates an existing
' one. Pay marks an installment as paid, reversal sets it back to open, and delete removes it.
' Every query reuses the shared TB recordset and the Conexao connection, and every statement is
' built by Criar_Comando with positional parameters.
Imports ADODB
Public Class frm_cad_ct_pagar
    Private Sub dt_data_pagamento_ValueChanged(sender As Object, e As EventArgs) Handles dt_data_pagamento.ValueChanged

    End Sub

    ''' <summary>
    ''' Function keys mirror the buttons. F4 pays only while bt_baixar is enabled, and that state is
    ''' set after the last lookup, so a title already shown as paid cannot be paid again by key.
    ''' Form-level key events see keys typed in child controls only when the form's KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub frm_cad_ct_pagar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar_CtPagar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir_CtPagar()
        ElseIf e.KeyCode = Keys.F4 Then
            If bt_baixar.Enabled Then Call Rotina_Baixar_CtPagar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Limpar_Form_CtPag()
        ElseIf e.KeyCode = Keys.F6 Then
            Call Rotina_Extorno_CtPagar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_ct_pagar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab, moving focus to the next control. Marking the key handled stops it
        ' from also reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_ct_pagar_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The supplier list is filled before the reset, so the combo has its items when the form
        ' first shows. The reset then puts focus on the title field.
        Call Carregar_Fornecedor()
        Call Limpar_Form_CtPag()
    End Sub
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' A client-side cursor is used so RecordCount holds the real row count, which the check
        ' below relies on.
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_fornecedor.Items.Add(TB.Fields.Item("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Builds a text command whose "?" placeholders are bound in the same order as the values
    ''' passed in. Every value is sent as a varchar, including amounts and dates, so callers must
    ''' pass them in a form the database can convert. For that reason amounts have commas replaced
    ''' by dots and dates use yyyy-MM-dd.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        cmd.CommandType = CommandTypeEnum.adCmdText
        For Each valor As String In valores
            ' The declared size is the value's length but at least 1, so an empty string still
            ' gets a nonzero size.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_valor_principal_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_principal.LostFocus
        ' A blank field becomes "0,00" so Calcular_Titulo always has a number to read. Text that
        ' CDbl cannot read in the current culture raises an exception here.
        If Not (txt_valor_principal.Text = "") Then
            Dim tot As Double
            tot = CDbl(txt_valor_principal.Text)
            txt_valor_principal.Text = tot.ToString("#0.00")
        Else
            txt_valor_principal.Text = "0,00"
        End If
        Call Calcular_Titulo()
    End Sub

    ''' <summary>
    ''' Total equals principal plus interest plus fine minus discount. For example, 100,00 + 5,00 +
    ''' 2,00 − 10,00 gives 97,00. All four fields must hold numbers, which the reset and the
    ''' LostFocus handlers ensure.
    ''' </summary>
    Private Sub Calcular_Titulo()
        txt_valor_total.Text = Format(CDbl(txt_valor_principal.Text) + CDbl(txt_valor_juros.Text) + CDbl(txt_valor_multa.Text) - CDbl(txt_valor_desconto.Text), "##0.00")
    End Sub

    Private Sub txt_valor_juros_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_juros.LostFocus
        If Not (txt_valor_juros.Text = "") Then
            Dim tot As Double
            tot = CDbl(txt_valor_juros.Text)
            txt_valor_juros.Text = tot.ToString("#0.00")
        Else
            txt_valor_juros.Text = "0,00"
        End If
        Call Calcular_Titulo()
    End Sub

    ''' <summary>
    ''' Money fields reset to "0,00" rather than blank because Calcular_Titulo converts all of them.
    ''' Dates, the pay button state and the supplier list are left as they are.
    ''' </summary>
    Private Sub Limpar_Form_CtPag()
        txt_titulo.Text = ""
        txt_parcela.Text = ""
        txt_parcela_final.Text = ""
        txt_id_fornecedor.Text = ""
        cmb_nome_fornecedor.Text = ""
        txt_valor_principal.Text = "0,00"
        txt_valor_juros.Text = "0,00"
        txt_valor_multa.Text = "0,00"
        txt_valor_desconto.Text = "0,00"
        txt_valor_total.Text = "0,00"
        txt_observacao.Text = ""
        txt_status.Text = ""

        txt_titulo.Focus()
    End Sub

    Private Sub txt_valor_juros_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_juros.TextChanged

    End Sub

    Private Sub txt_valor_multa_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_multa.LostFocus
        If Not (txt_valor_multa.Text = "") Then
            Dim tot As Double
            tot = CDbl(txt_valor_multa.Text)
            txt_valor_multa.Text = tot.ToString("#0.00")
        Else
            txt_valor_multa.Text = "0,00"
        End If
        Call Calcular_Titulo()
    End Sub

    Private Sub txt_valor_desconto_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_desconto.LostFocus
        If Not (txt_valor_desconto.Text = "") Then
            Dim tot As Double
            tot = CDbl(txt_valor_desconto.Text)
            txt_valor_desconto.Text = tot.ToString("#0.00")
        Else
            txt_valor_desconto.Text = "0,00"
        End If
        Call Calcular_Titulo()
    End Sub

    Private Sub txt_titulo_LostFocus(sender As Object, e As EventArgs) Handles txt_titulo.LostFocus
        If Not (txt_titulo.Text = "") Then
            ' Pads the title to nine digits, so "123" becomes "000000123" and matches the stored
            ' id_titulo text used in every lookup.
            txt_titulo.Text = txt_titulo.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub txt_titulo_TextChanged(sender As Object, e As EventArgs) Handles txt_titulo.TextChanged

    End Sub

    Private Sub txt_parcela_LostFocus(sender As Object, e As EventArgs) Handles txt_parcela.LostFocus
        If Not (txt_parcela.Text = "") Then
            ' Pads the installment to three digits, so "7" becomes "007". This matches the "000"
            ' format the range insert uses for later installments.
            txt_parcela.Text = txt_parcela.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub txt_parcela_TextChanged(sender As Object, e As EventArgs) Handles txt_parcela.TextChanged

    End Sub

    ''' <summary>
    ''' The supplier is found by exact company name. If no row matches, txt_id_fornecedor keeps
    ''' whatever it held before.
    ''' </summary>
    Private Sub cmb_nome_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.LostFocus
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from fornecedor where razao_social = ?", cmb_nome_fornecedor.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_id_fornecedor.Text = TB.Fields.Item("id_fornecedor").Value
        End If
        ' The installment lookup uses the title and installment already typed, so those fields
        ' must be filled before leaving the supplier combo. txt_status keeps its previous text
        ' when no installment is found, and that text decides the pay button state below.
        Call Rotina_Consultar_Titulo()
        If txt_status.Text = "Pago" Then
            bt_baixar.Enabled = False
        Else
            bt_baixar.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Looks up a single installment by its three-part key. Only when a row exists are the amount,
    ''' date and status fields overwritten from it.
    ''' </summary>
    Private Sub Rotina_Consultar_Titulo()
        If TB IsNot Nothing AndAlso TB.State = ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from contas_pagar where id_titulo = ? and id_parcela = ? and id_fornecedor = ?", txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Call Rotina_Atualizar_CtPag()
        End If
    End Sub
    Private Sub Rotina_Atualizar_CtPag()
        ' A field that fails to assign, such as a null date, is skipped and the remaining fields
        ' still load. Observation and supplier fields are not touched here.
        On Error Resume Next
        dt_data_emissao.Value = Format(TB.Fields.Item("data_lancamento").Value, "dd/MM/yyyy")
        txt_valor_principal.Text = Format(TB.Fields.Item("valor_principal").Value, "##0.00")
        txt_valor_juros.Text = Format(TB.Fields.Item("valor_juros").Value, "##0.00")
        txt_valor_multa.Text = Format(TB.Fields.Item("valor_multa").Value, "##0.00")
        txt_valor_desconto.Text = Format(TB.Fields.Item("valor_desconto").Value, "##0.00")
        txt_valor_total.Text = Format(TB.Fields.Item("valor_total").Value, "##0.00")
        dt_data_vencimento.Text = Format(TB.Fields.Item("data_vencimento").Value, "dd/MM/yyyy")
        dt_data_pagamento.Text = Format(TB.Fields.Item("data_pagamento").Value, "dd/MM/yyyy")
        txt_status.Text = TB.Fields.Item("status").Value
    End Sub
    Private Sub cmb_nome_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.SelectedIndexChanged

    End Sub

    Private Sub txt_valor_principal_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_principal.TextChanged

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar_CtPagar()
    End Sub

    ''' <summary>
    ''' Requires title, installment and supplier id, in that order, and focuses the first missing
    ''' one. If the starting key is not yet stored, it inserts. Otherwise it updates the existing
    ''' row.
    ''' </summary>
    Private Sub Rotina_Salvar_CtPagar()
        If Not (txt_titulo.Text = "") Then
            If Not (txt_parcela.Text = "") Then
                If Not (txt_id_fornecedor.Text = "") Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    TB.Open(Criar_Comando("Select * from contas_pagar where id_titulo = ? and id_parcela = ? and id_fornecedor = ?", txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount = 0 Then
                        ' Not applies only to the first test, so this branch means "installment
                        ' filled and final installment blank" and inserts a single row.
                        If Not (txt_parcela.Text = "") And (txt_parcela_final.Text = "") Then
                            ' New rows always start with status 'Aberto', and data_lancamento
                            ' takes the issue date.
                            sql = "insert into contas_pagar (id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Aberto')"
                            Call Criar_Comando(sql, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text, cmb_nome_fornecedor.Text, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_observacao.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd")).Execute()
                        Else
                            ' Range insert from the starting installment to the final one,
                            ' inclusive. Only the starting installment was checked for an existing
                            ' row above. If the final number is below the start, no rows are
                            ' inserted but the success message still shows.
                            If Not (txt_parcela.Text = "") And Not (txt_parcela_final.Text = "") Then
                                Do While Not (CInt(txt_parcela.Text) > CInt(txt_parcela_final.Text))
                                    sql = "insert into contas_pagar (id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Aberto')"
                                    Call Criar_Comando(sql, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text, cmb_nome_fornecedor.Text, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_observacao.Text, Format(dt_data_emissao.Value, "yyyy-MM-dd")).Execute()
                                    ' Each pass advances the installment and adds one month to the
                                    ' due date. For example, start 001, final 003 and due date
                                    ' 10/01 insert 001 due 10/01, 002 due 10/02 and 003 due 10/03,
                                    ' and leave "004" in the field when the loop ends.
                                    txt_parcela.Text = Format(CInt(txt_parcela.Text) + 1, "000")
                                    dt_data_vencimento.Value = dt_data_vencimento.Value.AddMonths(1)
                                Loop
                                MsgBox("Processo finalizado com sucesso", vbInformation, "Informação.")
                            End If
                        End If
                        Call Limpar_Form_CtPag()
                    Else
                        ' Updates amounts, due date and observation only. Status, payment date and
                        ' data_lancamento are left unchanged, so editing a paid installment keeps
                        ' it paid.
                        sql = "update contas_pagar set valor_principal = ?, valor_juros = ?, valor_multa = ?, valor_desconto = ?, valor_total = ?, data_vencimento = ?, observacao = ? where id_titulo = ? and id_parcela = ? and id_fornecedor = ?"
                        Call Criar_Comando(sql, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), txt_observacao.Text, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text).Execute()
                        Call Limpar_Form_CtPag()
                    End If
                Else
                    MsgBox("Informe o fornecedor.", vbInformation, "Informação.")
                    cmb_nome_fornecedor.Focus()
                End If
            Else
                MsgBox("Informe a parcela do título.", vbInformation, "Informação.")
                txt_parcela.Focus()
            End If
        Else
            MsgBox("Informe o numero do titulo.", vbInformation, "Informação.")
            txt_titulo.Focus()
        End If
    End Sub
    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir_CtPagar()
    End Sub
    Private Sub Rotina_Baixar_CtPagar()
        ' Writes the current on-screen amounts and dates together with status 'Pago' and the
        ' payment date. It relies on the installment having been loaded or typed, because no
        ' lookup is done here.
        If Not (txt_titulo.Text = "") And Not (txt_parcela.Text = "") And Not (txt_id_fornecedor.Text = "") Then
            sql = "update contas_pagar set valor_principal = ?, valor_juros = ?, valor_multa = ?, valor_desconto = ?, valor_total = ?, data_vencimento = ?, data_pagamento = ?, status = 'Pago', observacao = ? where id_titulo = ? and id_parcela = ? and id_fornecedor = ?"
            Call Criar_Comando(sql, Replace(txt_valor_principal.Text, ",", "."), Replace(txt_valor_juros.Text, ",", "."), Replace(txt_valor_multa.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), Format(dt_data_vencimento.Value, "yyyy-MM-dd"), Format(dt_data_pagamento.Value, "yyyy-MM-dd"), txt_observacao.Text, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text).Execute()
            Call Limpar_Form_CtPag()
        Else
            MsgBox("Faltam dados.", vbInformation, "Informação.")
            txt_titulo.Focus()
        End If
    End Sub

    Private Sub Rotina_Excluir_CtPagar()
        If Not (txt_titulo.Text = "") And Not (txt_parcela.Text = "") And Not (txt_id_fornecedor.Text = "") Then
            ' Only a Yes answer deletes the row. Answering No leaves the form as it is.
            vPergunta = MsgBox("Deseja realmente excluir?", vbCritical + vbYesNo, "Erro.")
            If vPergunta = vbYes Then
                Call Criar_Comando("delete from contas_pagar where id_titulo = ? and id_parcela = ? and id_fornecedor = ?", txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text).Execute()
                Call Limpar_Form_CtPag()
                txt_titulo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_titulo.Focus()
        End If
    End Sub

    Private Sub bt_baixar_Click(sender As Object, e As EventArgs) Handles bt_baixar.Click
        Call Rotina_Baixar_CtPagar()
    End Sub
    Private Sub Rotina_Extorno_CtPagar()
        ' Reversal changes only the status back to 'Aberto'. The stored payment date and amounts
        ' remain as they were.
        If Not (txt_titulo.Text = "") And Not (txt_parcela.Text = "") And Not (txt_id_fornecedor.Text = "") Then
            sql = "update contas_pagar set status = 'Aberto' where id_titulo = ? and id_parcela = ? and id_fornecedor = ?"
            Call Criar_Comando(sql, txt_titulo.Text, txt_parcela.Text, txt_id_fornecedor.Text).Execute()
            MsgBox("Extorno efetuado.", vbInformation, "Aviso.")
            Call Limpar_Form_CtPag()
        Else
            MsgBox("Faltam dados.", vbInformation, "Informação.")
            txt_titulo.Focus()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Limpar_Form_CtPag()
    End Sub

    Private Sub bt_extorno_Click(sender As Object, e As EventArgs) Handles bt_extorno.Click
        Call Rotina_Extorno_CtPagar()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_parcela_final_TextChanged(sender As Object, e As EventArgs) Handles txt_parcela_final.TextChanged

    End Sub

    Private Sub txt_parcela_final_LostFocus(sender As Object, e As EventArgs) Handles txt_parcela_final.LostFocus
        ' Pads to three digits like the starting installment, so the range loop compares numbers
        ' typed in either form.
        If Not (txt_parcela_final.Text = "") Then
            txt_parcela_final.Text = txt_parcela_final.Text.PadLeft(3, "0")
        End If
    End Sub
End Class
