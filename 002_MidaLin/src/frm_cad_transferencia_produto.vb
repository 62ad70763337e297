''' <summary>
''' Transfers all or part of one order line from a source comanda to a target mesa, or cuts the line
''' down and records the removed part when no target is given. On load, the row whose id_interno
''' comes from the shared vPesquisa is read from comanda_b_temp into private fields. Button1_Click
''' checks the target mesa and opens it if it is closed. It then calls Lancar_Nova_Mesa to insert
''' the copy and deletes or reduces the source row in comanda_b and comanda_b_temp. Every query goes
''' through Novo_Comando. The open frm_cad_caixa form supplies the source comanda, user, caixa, hour
''' and turno, and is told to clear its values afterwards.
''' </summary>
Public Class frm_cad_transferencia_produto
    ''' <summary>
    ''' Copy of the source row, filled by Atualizar_Formulario and cleared by
    ''' Zerar_Variaveis_Produtos. Numeric columns such as Valor_Unitario are kept as strings and
    ''' converted implicitly when multiplied.
    ''' </summary>
    Private id_referencia As String
    Private Id_Usuario As String
    Private Quantidade As Double
    Private Id_Produto As String
    Private vObservacao As String
    Private Data_Emissao As String
    Private Pago As String
    Private Impresso As String
    Private Valor_Unitario As String
    Private Valor_Total As String
    Private Baixa_Estoque As String
    Private Um As String
    Private Id_Caixa As String
    Private Descricao_Produto As String
    Private Id_comanda As String
    Private Codigo_Barras As String
    Private Porta_Saida As String
    Private Pedido_APP As String
    Private Id_Mesas As String
    Private Horario_Lcto As String
    Private Cliente_Retira As String
    Private Id_Familias As String
    Private Turno As String
    ''' <summary>
    ''' Assigned only when the target mesa is already open, from that mesa's id_comanda.
    ''' Zerar_Variaveis_Produtos does not reset it.
    ''' </summary>
    Private ProximaComanda As String

    ''' <summary>
    ''' vPesquisa must already hold the id_interno of the line to transfer before the form is shown.
    ''' </summary>
    Private Sub frm_cad_transferencia_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_id_interno.Text = vPesquisa
        txt_hora.Text = Date.Now.ToLongTimeString
        Call Atualizar_Formulario()
    End Sub

    ''' <summary>
    ''' Each value is turned into a string and bound as an adVarWChar input parameter, in the same
    ''' order as the ? placeholders. Size is length plus one, so an empty value still gets size 1.
    ''' CStr uses the current culture, which is why callers replace commas with dots in numbers.
    ''' </summary>
    Private Function Novo_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As Object In valores
            Dim vTexto As String = CStr(valor)
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vTexto) + 1, vTexto))
        Next
        Return cmd
    End Function

    Private Sub Atualizar_Formulario()
        ' Source comanda numbers come from the caixa form, which must be open.
        txt_de_1.Text = My.Forms.frm_cad_caixa.txt_comanda.Text
        txt_de_2.Text = My.Forms.frm_cad_caixa.txt_comanda1.Text
        ' Clearing first means a missing row leaves empty fields instead of the previous item's
        ' values.
        Call Zerar_Variaveis_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Novo_Comando("Select * from comanda_b_temp where id_interno = ?", txt_id_interno.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor makes RecordCount an actual count rather than -1.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Any error from here to the end of the sub is skipped. For example, a Null column
            ' that cannot go into a String leaves that field empty while the other fields are
            ' still read.
            On Error Resume Next
            id_referencia = TB.Fields("id_referencia").Value : Id_Usuario = TB.Fields("id_usuario").Value : Quantidade = TB.Fields("quantidade").Value
            Id_Produto = TB.Fields("id_produto").Value : vObservacao = TB.Fields("observacao").Value : Data_Emissao = TB.Fields("data_emissao").Value
            Pago = TB.Fields("pago").Value : Impresso = TB.Fields("impresso").Value : Valor_Unitario = TB.Fields("valor_unitario").Value
            Valor_Total = TB.Fields("valor_total").Value : Baixa_Estoque = TB.Fields("baixa_estoque").Value : Um = TB.Fields("um").Value
            Id_Caixa = TB.Fields("id_caixa").Value : Descricao_Produto = TB.Fields("descricao_produto").Value : Id_comanda = TB.Fields("id_comanda").Value
            Codigo_Barras = TB.Fields("codigo_barras").Value : Porta_Saida = TB.Fields("porta_saida").Value : Pedido_APP = TB.Fields("pedido_app").Value
            Id_Mesas = TB.Fields("id_mesa").Value : Horario_Lcto = TB.Fields("horario_lcto").Value : Cliente_Retira = TB.Fields("cliente_retira").Value
            Id_Familias = TB.Fields("id_familia").Value : Turno = TB.Fields("turno").Value

            txt_descricao_produto.Text = TB.Fields("descricao_produto").Value
            ' A quantity of 2 shows as 2.00, using the current culture's decimal separator.
            txt_quantidade.Text = Format(TB.Fields("quantidade").Value, "#0.00")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_transferir.Text <> "" Then
            If txt_para_1.Text <> "" Then
                ' The text is compared numerically through implicit conversion.
                If txt_transferir.Text > 0 Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open(Novo_Comando("Select * from mesa where id_mesa = ?", txt_para_1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' If no mesa matches, none of the checks below run and the transfer still goes
                    ' ahead.
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        ' A blocked target comanda ends the click with no data changed.
                        If TB.Fields("comanda_bloqueada").Value = "Sim" Then
                            MsgBox("Operação não permitida para uma comanda bloqueada.", vbInformation + vbOKOnly, "Verifique a comanda.")
                            txt_para_1.Text = ""
                            Exit Sub
                        End If
                        ' wComandaDiaria is a global setting. When it is on, mesas flagged cdb are
                        ' refused.
                        If wComandaDiaria = "Sim" Then
                            If TB.Fields("cdb").Value = "Sim" Then
                                txt_para_1.Text = ""
                                txt_para_1.Focus()
                                MsgBox("Comanda não liberada para utilização.", vbInformation + vbOKOnly, "Aviso.")
                                Exit Sub
                            End If
                        End If
                        ' Appending "" turns a Null column into an empty string so the comparison
                        ' does not fail.
                        If TB.Fields("mesa_aberta").Value & "" = "Nao" Then
                            ' Opening a closed mesa resets the partial payment and client name,
                            ' stamps the current time and date, and records the item's Id_Usuario
                            ' as the garcom who opened it.
                            sql = "update mesa set pagamento_parcial = '0.00', mesa_aberta = 'Sim', hora_mesa_inicial = '" + Format(Now, "HH:mm:ss") + "', garcom_abriu = ?, hora_ultimo_pedido = '" + Format(Now, "HH:mm:ss") + "', data_abertura = '" + Format(Now, "yyyy/MM/dd") + "', retira = 'Nao', nome_cliente = '', id_comanda = ? where id_mesa = ?" : Novo_Comando(sql, Id_Usuario, ProximaComanda, txt_para_1.Text).Execute()
                        Else
                            ProximaComanda = TB.Fields("id_comanda").Value
                            sql = "update mesa set hora_ultimo_pedido = '" + Format(Now, "HH:mm:ss") + "' where id_mesa = ?" : Novo_Comando(sql, txt_para_1.Text).Execute()
                        End If
                    End If

                    If txt_de_1.Text <> "" And txt_para_1.Text <> "" Then

                        ' comanda_b and comanda_b_temp are always changed together, so the two
                        ' tables stay in step. The item is launched on the target before it
                        ' leaves the source, so an insert that fails loses nothing.
                        If CDbl(txt_quantidade.Text) = CDbl(txt_transferir.Text) Then
                            ' Full quantity: the whole line is posted to the target and then
                            ' removed from both source tables.
                            Call Lancar_Nova_Mesa()
                            ' CInt normalises the id, so "0012" is sent as "12".
                            Novo_Comando("delete from comanda_b where id_interno = ?", CStr(CInt(txt_id_interno.Text))).Execute()
                            Novo_Comando("delete from comanda_b_temp where id_interno = ?", CStr(CInt(txt_id_interno.Text))).Execute()
                        Else
                            If CDbl(txt_quantidade.Text) > CDbl(txt_transferir.Text) Then
                                ' For quantity 3, transfer 1 and unit price 5, the source keeps 5
                                ' * (3 - 1) = 10, and Lancar_Nova_Mesa posts 1 * 5 = 5 to the
                                ' target.
                                vVALOR_TOTAL = Valor_Unitario * (Quantidade - txt_transferir.Text)
                                Call Lancar_Nova_Mesa()
                                ' Commas are replaced with dots so a value such as 2,5 reaches the
                                ' database as 2.5.
                                Novo_Comando("update comanda_b set quantidade = ?, valor_total = ? where id_interno = ?", Replace(CStr(txt_quantidade.Text - txt_transferir.Text), ",", "."), Replace(CStr(vVALOR_TOTAL), ",", "."), CStr(CInt(txt_id_interno.Text))).Execute()
                                Novo_Comando("update comanda_b_temp set quantidade = ?, valor_total = ? where id_interno = ?", Replace(CStr(txt_quantidade.Text - txt_transferir.Text), ",", "."), Replace(CStr(vVALOR_TOTAL), ",", "."), CStr(CInt(txt_id_interno.Text))).Execute()
                            ElseIf CDbl(txt_quantidade.Text) < CDbl(txt_transferir.Text) Then
                                MsgBox("Valor da transferencia não pode ser maior que o valor lançado.", vbInformation + vbOKOnly, "Informação")
                                txt_transferir.Focus()
                            End If
                        End If

                        My.Forms.frm_cad_caixa.Limpar_Valores_Comanda()
                    Else
                        MsgBox("Faltam informações para a transferencia.", vbInformation + vbOKOnly, "Informação")
                    End If
                Else
                    MsgBox("Informe a quantidade que sera transferida", vbInformation + vbOKOnly, "Informação")
                    txt_transferir.Focus()
                End If
            Else
                ' With no target mesa, the source line is reduced and the removed part is logged
                ' in itens_excluidos with status D. An equal or larger quantity changes nothing
                ' and just closes the form.
                If CDbl(txt_quantidade.Text) > CDbl(txt_transferir.Text) Then
                    vVALOR_TOTAL = Valor_Unitario * (Quantidade - txt_transferir.Text)
                    ' Value of the removed part. For transfer 1 at unit price 5, this is 5.
                    Dim vVALOR_TOTAL2 As Double = Valor_Unitario * txt_transferir.Text
                    Novo_Comando("update comanda_b set quantidade = ?, valor_total = ? where id_interno = ?", Replace(CStr(txt_quantidade.Text - txt_transferir.Text), ",", "."), Replace(CStr(vVALOR_TOTAL), ",", "."), CStr(CInt(txt_id_interno.Text))).Execute()
                    Novo_Comando("update comanda_b_temp set quantidade = ?, valor_total = ? where id_interno = ?", Replace(CStr(txt_quantidade.Text - txt_transferir.Text), ",", "."), Replace(CStr(vVALOR_TOTAL), ",", "."), CStr(CInt(txt_id_interno.Text))).Execute()
                    ' The date is written into the SQL as a literal. The hour, user, caixa and
                    ' turno come from the caixa form, and id_referencia is the source comanda.
                    Novo_Comando("insert into itens_excluidos(id_usuario,id_caixa,data_exclusao,hora_exclusao,quantidade,valor_unitario,valor_total,descricao_produto,id_referencia,turno,status) values (?, ?,'" + Format(Now, "yyyy-MM-dd") + "',?,?, ?, ?,?,?,?,'D')", My.Forms.frm_cad_caixa.txt_usuario.Text, My.Forms.frm_cad_caixa.lbl_prox_caixa.Text, My.Forms.frm_cad_caixa.lbl_hora.Text, Replace(txt_transferir.Text, ",", "."), Replace(Valor_Unitario, ",", "."), Replace(CStr(vVALOR_TOTAL2), ",", "."), txt_descricao_produto.Text, txt_de_1.Text, My.Forms.frm_cad_caixa.cmb_turno.Text).Execute()
                    log_data = Date.Now
                    log_Usuario = My.Forms.frm_cad_caixa.txt_usuario.Text
                    log_movimento = "Transferido da mesa n." + txt_de_1.Text + "para mesa n. " + txt_para_1.Text + " do caixa " + My.Forms.frm_cad_caixa.lbl_prox_caixa.Text + txt_transferir.Text + " Un do produto  " + txt_descricao_produto.Text
                    log_formulario = Me.Name
                    Call Log()
                    My.Forms.frm_cad_caixa.Limpar_Valores_Comanda()
                End If
            End If
            ' The form closes on every path that gets this far, including the rejected
            ' larger-quantity case.
            Me.Close()
        Else
            MsgBox("Informe a quantidade a ser transferida.", vbOKOnly + vbInformation, "Informação.")
            txt_transferir.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the copy into comanda_b and comanda_b_temp with matching values. The target comanda
    ''' becomes id_referencia and txt_para_2 becomes id_mesa. Pago is Nao, impresso is Sim,
    ''' taxa_servico is Sim, id_caixa and id_comanda are empty, and the date comes from dt_data.
    ''' Fifteen parameters fill the ? placeholders in column order.
    ''' </summary>
    Private Sub Lancar_Nova_Mesa()
        Dim Total As Double
        ' Value of the moved part, for example 2 * 5 = 10.
        Total = txt_transferir.Text * Valor_Unitario
        Novo_Comando("insert into comanda_b(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um, id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,status_compl,taxa_servico) values (?,  ?,?,?,?, '" + Format(dt_data.Value, "yyyy/MM/dd") + "',  'Nao','Sim',?,?,'Nao',?, '" + "',?,'" + "',?,?,?,?,?,  'Nao',?,'Nao','Sim')", txt_para_1.Text, Id_Usuario, Replace(txt_transferir.Text, ",", "."), Id_Produto, vObservacao, Replace(Valor_Unitario, ",", "."), Replace(Total, ",", "."), Um, Descricao_Produto, Codigo_Barras, Porta_Saida, Pedido_APP, txt_para_2.Text, My.Forms.frm_cad_caixa.lbl_hora.Text, Id_Familias).Execute()
        Novo_Comando("insert into comanda_b_temp(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um, id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,status_compl,taxa_servico) values (?,  ?,?,?,?, '" + Format(dt_data.Value, "yyyy/MM/dd") + "',  'Nao','Sim',?,?,'Nao',?, '" + "',?,'" + "',?,?,?,?,?,  'Nao',?,'Nao','Sim')", txt_para_1.Text, Id_Usuario, Replace(txt_transferir.Text, ",", "."), Id_Produto, vObservacao, Replace(Valor_Unitario, ",", "."), Replace(Total, ",", "."), Um, Descricao_Produto, Codigo_Barras, Porta_Saida, Pedido_APP, txt_para_2.Text, My.Forms.frm_cad_caixa.lbl_hora.Text, Id_Familias).Execute()
        log_data = Date.Now
        log_Usuario = My.Forms.frm_cad_caixa.txt_usuario.Text
        log_movimento = "Transferido da mesa n." + txt_de_1.Text + "para mesa n. " + txt_para_1.Text + " do caixa " + My.Forms.frm_cad_caixa.lbl_prox_caixa.Text + txt_transferir.Text + " Un do produto  " + txt_descricao_produto.Text
        log_formulario = Me.Name
        Call Log()
        ' Close does not stop the caller, so the deletes or updates in Button1_Click still run
        ' after this returns.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pads the mesa number to four digits, so 7 becomes 0007. An empty entry is left empty so the
    ''' missing-target path still applies.
    ''' </summary>
    Private Sub txt_para_1_LostFocus(sender As Object, e As EventArgs) Handles txt_para_1.LostFocus
        If txt_para_1.Text <> "" Then
            txt_para_1.Text = (txt_para_1.Text).PadLeft(4, "0"c)
        End If

    End Sub

    Private Sub txt_para_2_LostFocus(sender As Object, e As EventArgs) Handles txt_para_2.LostFocus
        ' Padding runs even on empty text, which becomes 0000.
        txt_para_2.Text = (txt_para_2.Text).PadLeft(4, "0"c)
    End Sub

    ''' <summary>
    ''' Limpa os dados do item lido antes, para que um item não encontrado não leve os valores do
    ''' anterior.
    ''' </summary>
    Private Sub Zerar_Variaveis_Produtos()
        id_referencia = "" : Id_Usuario = "" : Quantidade = 0
        Id_Produto = "" : vObservacao = "" : Data_Emissao = ""
        Pago = "" : Impresso = "" : Valor_Unitario = ""
        Valor_Total = "" : Baixa_Estoque = "" : Um = ""
        Id_Caixa = "" : Descricao_Produto = "" : Id_comanda = ""
        Codigo_Barras = "" : Porta_Saida = "" : Pedido_APP = ""
        Id_Mesas = "" : Horario_Lcto = "" : Cliente_Retira = ""
        Id_Familias = "" : Turno = ""
    End Sub
End Class
