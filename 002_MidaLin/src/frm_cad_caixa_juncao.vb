''' <summary>
''' Merges one table's unpaid order into another: the origin must have unpaid rows in
''' comanda_b_temp, then the origin's mesa row is reset, the destination is marked open and takes
''' over the waiter and any partial payment, and rows in comanda_b and comanda_b_temp are repointed
''' from origin to destination. The recordsets TB and TBPESQ, vPesquisa, the log_* fields and
''' Conexao are shared with other code, and each log_* field is filled before Log() is called. The
''' cashier form frm_cad_caixa is then refreshed and this form closes.
''' </summary>
Public Class frm_cad_caixa_juncao
    Private Sub BT_Juntar_Mesa_Click(sender As Object, e As EventArgs) Handles BT_Juntar_Mesa.Click
        If txt_mesa_origem.Text <> "" Then
            ' Table numbers are stored as four digits, so "7" becomes "0007" before it is used in
            ' any query.
            txt_mesa_origem.Text = txt_mesa_origem.Text.PadLeft(4, "0")
            If txt_mesa_destino.Text <> "" Then
                txt_mesa_destino.Text = txt_mesa_destino.Text.PadLeft(4, "0")

                'FAZ A VERIFICAÇÃO SE EXISTE ITENS NA TABELA TEMPORARIA
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' A client-side static cursor is used so RecordCount gives the real row count.
                TB.Open(Comando("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_mesa_origem.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                'fim da pesquisa
                If TB.RecordCount = 0 Then
                    MsgBox("Não existe itens nesta mesa para serem transferidos.", MsgBoxStyle.Information, "Informação.")
                    Exit Sub
                End If
                'fim da verificação

                'VERIFICA SE É POSSIVEL FAZER A JUNÇÃO
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando("Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_mesa_destino.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Unpaid items already on the destination mean it is open, so the merge needs
                ' confirmation and keeps the destination's own id_comanda.
                If TB.RecordCount > 0 Then
                    vPergunta = MsgBox("Mesa encontra-se em aberto. Confirma?", vbYesNoCancel, "Transferência")
                    ' Only Yes continues; No and Cancel both clear the inputs.
                    If vPergunta = vbYes Then
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open(Comando("Select * from mesa where id_mesa = ?", txt_mesa_origem.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            Dim vmesa As String = ""
                            Dim vcomanda As String = ""
                            Dim vpagamento_parcial As Double = 0

                            ' Without On Error Resume Next here, a null field value raises a
                            ' runtime error in this branch.
                            vmesa = TBPESQ.Fields.Item("id_mesa").Value
                            vcomanda = TBPESQ.Fields.Item("id_comanda").Value
                            vpagamento_parcial = TBPESQ.Fields.Item("pagamento_parcial").Value

                            vPesquisa = TBPESQ.Fields.Item("garcom_abriu").Value

                            ' The origin's mesa row is reset before any item rows are moved, so
                            ' the origin reads as closed with no partial payment.
                            Comando("update mesa set mesa_aberta = 'Nao',id_comanda = '',pagamento_parcial = '0',pedido_fechamento = '' where id_mesa = ?", txt_mesa_origem.Text).Execute()
                            ' The destination's partial payment is increased by the origin's, so
                            ' 10 plus 5.5 gives 15.5. Replace turns a comma decimal separator into
                            ' a dot, so 5,5 is sent as "5.5".
                            Comando("update mesa set mesa_aberta = 'Sim',garcom_abriu = ?, pagamento_parcial = pagamento_parcial + ? where id_mesa = ?", vPesquisa, Replace(vpagamento_parcial, ",", "."), txt_mesa_destino.Text).Execute()
                            ' Rows are repointed in both comanda_b and comanda_b_temp, so the
                            ' origin has no items left in either table.
                            Comando("update comanda_b set id_referencia = ? where id_referencia = ?", txt_mesa_destino.Text, txt_mesa_origem.Text).Execute()
                            Comando("update comanda_b_temp set id_referencia = ? where id_referencia = ?", txt_mesa_destino.Text, txt_mesa_origem.Text).Execute()

                            log_data = CStr(Now)
                            ' The user name for the log has quotes, semicolons, double quotes and
                            ' the exact lowercase words "update" and "insert" removed, since
                            ' Replace compares case-sensitively by default.
                            log_Usuario = Replace(Replace(Replace(Replace(Replace(frm_cad_caixa.txt_usuario.Text, "'", Nothing), ";", Nothing), "update", Nothing), "insert", Nothing), Chr(34), Nothing)
                            log_movimento = "Efetuada junção da mesa " & txt_mesa_origem.Text & " para a mesa " & txt_mesa_destino.Text & " do caixa " & frm_cad_caixa.lbl_prox_caixa.Text
                            log_formulario = Me.Name
                            Log()
                            frm_cad_caixa.Limpar_Valores_Comanda()
                        End If
                    Else
                        txt_mesa_origem.Text = ""
                        txt_mesa_destino.Text = ""
                    End If
                Else
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open(Comando("Select * from mesa where id_mesa = ?", txt_mesa_origem.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' Through the field reads, a runtime error is skipped and the next
                        ' statement runs, so a null field keeps the empty or zero value set here.
                        ' A failing update stops the transfer and is raised to the user.
                        On Error Resume Next
                        Dim vmesa As String = ""
                        Dim vcomanda As String = ""
                        Dim vpagamento_parcial As Double = 0

                        vmesa = TBPESQ.Fields.Item("id_mesa").Value
                        vcomanda = TBPESQ.Fields.Item("id_comanda").Value
                        vpagamento_parcial = TBPESQ.Fields.Item("pagamento_parcial").Value

                        vPesquisa = TBPESQ.Fields.Item("garcom_abriu").Value & ""
                        On Error GoTo 0

                        ' When the destination holds no unpaid items, the destination below also
                        ' takes the origin's id_comanda.
                        Comando("update mesa set mesa_aberta = 'Nao',id_comanda = '',pagamento_parcial = '0' where id_mesa = ?", txt_mesa_origem.Text).Execute()
                        Comando("update mesa set mesa_aberta = 'Sim',garcom_abriu = ?, id_comanda = ?, pagamento_parcial = pagamento_parcial + ? where id_mesa = ?", vPesquisa, vcomanda, Replace(vpagamento_parcial, ",", "."), txt_mesa_destino.Text).Execute()
                        Comando("update comanda_b set id_referencia = ? where id_referencia = ?", txt_mesa_destino.Text, txt_mesa_origem.Text).Execute()
                        Comando("update comanda_b_temp set id_referencia = ? where id_referencia = ?", txt_mesa_destino.Text, txt_mesa_origem.Text).Execute()
                    End If
                    ' Logging runs even when no mesa row was found for the origin.
                    log_data = CStr(Now)
                    log_Usuario = Replace(Replace(Replace(Replace(Replace(frm_cad_caixa.txt_usuario.Text, "'", Nothing), ";", Nothing), "update", Nothing), "insert", Nothing), Chr(34), Nothing)
                    log_movimento = "Efetuada junção da mesa " & txt_mesa_origem.Text & " para a mesa " & txt_mesa_destino.Text & " do caixa " & frm_cad_caixa.lbl_prox_caixa.Text
                    log_formulario = Me.Name
                    Log()

                    txt_mesa_origem.Text = ""
                    txt_mesa_destino.Text = ""
                    frm_cad_caixa.Limpar_Valores_Comanda()
                End If
            End If
            txt_mesa_origem.Text = ""
            txt_mesa_destino.Text = ""

            ' These counters are reset to zero before the cashier form reloads its list of open
            ' tables.
            vQuantidadeDeliveryAberto = 0
            vQuantidadeMesaAberta = 0
            frm_cad_caixa.Carregar_Mesa_Aberta_1()
            Me.Close()
        Else
            MsgBox("Informe uma mesa que RECEBERÁ a junção.",
                   MsgBoxStyle.Information, "Informação.")
            txt_mesa_destino.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds a command on Conexao whose ? placeholders are filled in order by the given values,
    ''' each as an input varchar of up to 255 characters, so user text is never joined into the SQL
    ''' string. The caller either calls Execute or passes the command to Recordset.Open.
    ''' </summary>
    Private Function Comando(sql As String, ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        Next
        Return cmd
    End Function

    Private Sub frm_cad_caixa_juncao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is handled as Tab, moving focus to the next control instead of going to a default
        ' button.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Bt_Sair_Juncao_Click(sender As Object, e As EventArgs) Handles Bt_Sair_Juncao.Click
        Me.Close()
    End Sub
End Class
