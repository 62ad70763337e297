Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the cash-drawer login. It checks the shift and matches the typed password against the
    ''' usuario row. It then opens a new caixa_af session, or resumes the one this user already has
    ''' open. Finally it fills the open-tables view and starts Timer1.
    ''' </summary>
    Private Sub bt_abrir_Click(sender As Object, e As EventArgs) Handles bt_abrir.Click
        ' Only these three exact texts pass. Each failed check below shows its own message and
        ' moves focus back to the field that needs fixing.
        If cmb_turno.Text <> "MANHA" And cmb_turno.Text <> "TARDE" And cmb_turno.Text <> "NOITE" Then
            MsgBox("Escolha um turno válido.", vbInformation, "Informação.")
            cmb_turno.Focus()
            Exit Sub
        End If
        If txt_usuario.Text <> "" Then
            If txt_senha.Text <> "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim cmdUsuario As New ADODB.Command
                cmdUsuario.ActiveConnection = Conexao
                cmdUsuario.CommandText = "Select * from usuario where id_usuario = ?"
                ' The user id goes in as a parameter sized to the typed text. The empty-text check
                ' above keeps a zero-length value from reaching this point.
                cmdUsuario.Parameters.Append(cmdUsuario.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_usuario.Text), txt_usuario.Text))
                TB.Open(cmdUsuario, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' RecordCount is reliable here only because the cursor is client-side. A
                ' server-side ADO cursor can report -1 instead of the row count.
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()

                    ' Only the first matching usuario row is checked, and its senha must equal the
                    ' typed text exactly.
                    If TB.Fields("senha").Value = txt_senha.Text Then

                        ' The fields are locked after a successful login because the insert and
                        ' the log below read the user from txt_usuario.Text.
                        txt_usuario.Enabled = False
                        txt_senha.Enabled = False

                        TB1 = New ADODB.Recordset
                        TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        Dim cmdCaixa As New ADODB.Command
                        cmdCaixa.ActiveConnection = Conexao
                        ' Looks for a session this user left with status 'Aberto'. With no such
                        ' row a new session is created. Otherwise the first open one is resumed in
                        ' the Else branch.
                        cmdCaixa.CommandText = "Select * from caixa_af where id_usuario = ? and status = 'Aberto'"
                        cmdCaixa.Parameters.Append(cmdCaixa.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_usuario.Text), txt_usuario.Text))
                        TB1.Open(cmdCaixa, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB1.RecordCount = 0 Then

                            ' vValor starts at 0 so that, if the assignment from InputBox raises
                            ' an error that Resume Next skips, the confirmation and the insert use
                            ' 0.
                            vValor = 0
                            On Error Resume Next
                            vValor = InputBox("Informe o valor para abertura do caixa.", "Abertura do caixa.")
                            vPesquisa = MsgBox("Confirma o valor de R$ " & Format(vValor, "##0.00") & " para a abertura do caixa?", vbQuestion + vbYesNo, "Confirma?")
                            If vPesquisa = vbYes Then
                                ' Normal error handling comes back only once the opening value is
                                ' confirmed, so the database work below raises its errors.
                                On Error GoTo 0

                                'pergunta se o sistema zera o valor de entrega automaticamente
                                TBPESQ = New ADODB.Recordset
                                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                ' The first empresa row holds the settings read here.
                                TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPESQ.RecordCount > 0 Then
                                    TBPESQ.MoveFirst()
                                    ' With zera_entrega_automatico = "Sim", prox_entrega is set
                                    ' back to 1 only while caixa_af has no 'Fechado' row at all.
                                    ' Once any session has been closed, opening a drawer leaves
                                    ' prox_entrega as it is.
                                    If TBPESQ.Fields("zera_entrega_automatico").Value = "Sim" Then

                                        TBPESQ = New ADODB.Recordset
                                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                        TBPESQ.Open("select * From caixa_af where status = 'Fechado'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                        If TBPESQ.RecordCount = 0 Then
                                            Conexao.Execute("update empresa set prox_entrega = 1")
                                        End If

                                    End If
                                End If


                                TB2 = New ADODB.Recordset
                                TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                TB2.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                ' This needs at least one empresa row, because MoveFirst on an
                                ' empty recordset raises an error.
                                TB2.MoveFirst()

                                ' Reserves the session number. For example, proximo_caixa 42
                                ' becomes the label "000000042".
                                lbl_prox_caixa.Text = TB2.Fields("proximo_caixa").Value
                                lbl_prox_caixa.Text = lbl_prox_caixa.Text.PadLeft(9, "0")
                                ' The + runs before &, so the padded text "000000042" is converted
                                ' to a number and 43 is stored. The counter is advanced before the
                                ' insert, so the number is used up even if the insert fails.
                                sql = "update empresa set proximo_caixa = '" & lbl_prox_caixa.Text + 1 & "'"
                                Conexao.Execute(sql)

                                ' Creates the session row with every total set to '0', status
                                ' 'Aberto', the date as yyyy/MM/dd and the chosen shift. Replace
                                ' turns a comma decimal into a dot, so an opening value written as
                                ' 150,5 is stored as 150.5.
                                sql = "insert into caixa_AF(id_caixa,id_usuario,hora_abertura,data_abertura,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito, valor_cartao_credito, valor_ticket,status,valor_abertura,valor_garcom,valor_fiado,valor_pagamento_parcial,turno,valor_app_delivery, debito_mastercard,debito_visa,debito_elo,debito_outros,credito_mastercard,credito_visa,credito_elo,credito_outros) values('" & lbl_prox_caixa.Text & "','" & txt_usuario.Text & "','" & lbl_hora.Text & "', '" & Format(CDate(lbl_data.Text), "yyyy/MM/dd") & "' ,'0','0','0','0','0','0', '0','Aberto','" & Replace(vValor, ",", ".") & "','0','0','0','" & cmb_turno.Text & "','0', '0','0','0','0','0','0','0','0')"
                                Conexao.Execute(sql)

                                pnl_controle.Visible = True

                                ' Both the new-session path and the resumed-session path clear
                                ' values the same way before the tables are loaded.
                                Limpar_Valores_Comanda()

                                ' Log() takes its data from these shared fields, so all four must
                                ' be set before it is called.
                                log_data = Now
                                log_Usuario = txt_usuario.Text
                                log_movimento = "Abertura de caixa no valor de R$ " & Format(vValor, "#0.00")
                                log_formulario = Me.Name
                                Log()

                            Else
                                ' Declining the amount closes the form, and no session row is
                                ' created.
                                Close()
                            End If

                        Else
                            ' Resuming takes the shift and id from the existing open session. The
                            ' shift combo is then locked so the resumed session keeps its shift.
                            TB1.MoveFirst()
                            cmb_turno.Text = TB1.Fields("turno").Value

                            lbl_prox_caixa.Text = TB1.Fields("id_caixa").Value
                            lbl_prox_caixa.Text = lbl_prox_caixa.Text.PadLeft(9, "0")
                            pnl_controle.Visible = True
                            cmb_turno.Enabled = False

                            Limpar_Valores_Comanda()

                        End If

                        ' Both stored counts are set to 999 so that Carregar_Mesa_Aberta sees a
                        ' change and rebuilds the grid. The only exception is a real count of
                        ' exactly 999.
                        vQuantidadeDeliveryAberto = 999
                        vQuantidadeMesaAberta = 999
                        ' vFormatoMesa "Lista" selects the grid loader below; any other value
                        ' selects Carregar_Mesa_Aberta_1.
                        If vFormatoMesa = "Lista" Then
                            Carregar_Mesa_Aberta()
                        Else
                            Carregar_Mesa_Aberta_1()
                        End If
                        ' The timer starts only after a successful login, once the first load has
                        ' run.
                        Timer1.Enabled = True

                    Else
                        ' The same message is shown for a wrong password and for an unknown user,
                        ' and both fields are cleared.
                        MsgBox("Usuário ou senha incorretos.", vbInformation, "Informação.")
                        txt_usuario.Text = ""
                        txt_senha.Text = ""
                        txt_usuario.Focus()
                    End If
                Else
                    MsgBox("Usuário ou senha incorretos.", vbInformation, "Informação.")
                    txt_usuario.Text = ""
                    txt_senha.Text = ""
                    txt_usuario.Focus()
                End If

            Else
                MsgBox("Informe a senha.", vbInformation, "Informação.")
                txt_senha.Focus()
            End If
        Else
            MsgBox("Informe o usuário.", vbInformation, "Informação.")
            txt_usuario.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills dbg_mesas with open tables first and unpaid deliveries after them. The grid is rebuilt
    ''' only when a current count differs from the count saved at the last rebuild
    ''' (vQuantidadeMesaAberta, vQuantidadeDeliveryAberto). The first block reacts to table changes
    ''' and the second to delivery changes. Each rebuild writes the full list of both kinds.
    ''' </summary>
    Sub Carregar_Mesa_Aberta()

        Static vHora_Inicio As DateTime
        Static vHora_Fim As DateTime
        Dim vConta As TimeSpan
        Static vHora_Inicio_Delivery As DateTime
        Static vHora_Fim_Delivery As DateTime
        Dim vConta_Delivery As TimeSpan
        ' Collects the comanda ids for one row and is emptied after each row, so a row never
        ' inherits the previous row's list.
        Dim vAviso As String
        Dim vAviso_Delivery As String

        Fechar_Recordset(TB)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor is used so RecordCount below is a real count to compare against the
        ' stored one.
        TB.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            ' When the table count is unchanged, this whole block is skipped, including the
            ' delivery rows inside it. The block from the second delivery query onward then
            ' decides whether deliveries alone force a rebuild.
            If TB.RecordCount <> vQuantidadeMesaAberta Then

                dbg_mesas.Rows.Clear()

                TB.MoveFirst()

                While Not TB.EOF
                    ' With Resume Next, a failing read such as a Null start hour assigned to a
                    ' DateTime skips only that statement. The row is still added, with the
                    ' affected cells blank.
                    On Error Resume Next

                    vHora_Inicio = TB.Fields("hora_mesa_inicial").Value
                    vHora_Fim = TB.Fields("hora_ultimo_pedido").Value

                    'conta a quantidade de horas que esta a mesa
                    vConta = vHora_Fim.Subtract(vHora_Inicio)

                    Dim ROW As New DataGridViewRow
                    ROW.CreateCells(dbg_mesas)
                    ROW.Cells(0).Value = TB.Fields("id_mesa").Value
                    ' "HH:mm" shows the time in 24-hour form.
                    ROW.Cells(1).Value = Format(TB.Fields("hora_mesa_inicial").Value, "HH:mm")
                    ROW.Cells(2).Value = Format(TB.Fields("hora_ultimo_pedido").Value, "HH:mm")

                    ROW.Cells(3).Value = TB.Fields("pedido_fechamento").Value
                    ' When vVerificarComandaMesa is "Sim", the unpaid comanda_b_temp rows that
                    ' reference this table add their id_mesa values to the row text. Repeats are
                    ' dropped only when they are consecutive: ids A, A, B, A give " A B A".
                    If vVerificarComandaMesa = "Sim" Then
                        'verifica se existe comanda nao imporessa ou nao lacada
                        Fechar_Recordset(TBPESQ)
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open("Select * from comanda_b_temp where id_referencia = '" & TB.Fields("id_mesa").Value & "' and id_mesa <> '" & "" & "' and pago = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            vPesquisa = ""
                            Do While Not TBPESQ.EOF
                                If TBPESQ.Fields("id_mesa").Value <> vPesquisa Then
                                    vAviso = vAviso & " " & TBPESQ.Fields("id_mesa").Value
                                    vPesquisa = TBPESQ.Fields("id_mesa").Value
                                End If
                                TBPESQ.MoveNext()
                            Loop
                        End If

                    End If
                    ' The customer name takes priority, and the comanda list is shown only when
                    ' nome_cliente is empty.
                    If TB.Fields("nome_cliente").Value <> "" Then
                        ROW.Cells(4).Value = TB.Fields("nome_cliente").Value
                    Else
                        ROW.Cells(4).Value = vAviso
                    End If
                    vAviso = ""

                    'pesquisa o nome do usuario que abriuu a mesa
                    Fechar_Recordset(TBPESQ)
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Looks up the name of the user in garcom_abriu. Cell 5 stays empty when no
                    ' usuario row matches.
                    TBPESQ.Open("Select * from usuario where id_usuario = '" & TB.Fields("garcom_abriu").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        ROW.Cells(5).Value = TBPESQ.Fields("nome").Value
                    End If

                    ROW.Cells(6).Value = TB.Fields("ref_02").Value

                    dbg_mesas.Rows.Add(ROW)
                    TB.MoveNext()
                End While
                ' The stored count is taken from this same recordset, so the next call compares
                ' against what was just drawn.
                vQuantidadeMesaAberta = TB.RecordCount


                Fechar_Recordset(TB)
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Unpaid deliveries go in the same columns: phone in 0, order and departure times
                ' in 1 and 2, customer in 4. Column 3 stays empty.
                TB.Open("Select * from delivery where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF
                        Dim Dorw As New DataGridViewRow
                        On Error Resume Next

                        Dorw.CreateCells(dbg_mesas)
                        Dorw.Cells(0).Value = TB.Fields("telefone").Value
                        Dorw.Cells(1).Value = Format(TB.Fields("horario_pedido").Value, "HH:mm")
                        Dorw.Cells(2).Value = Format(TB.Fields("horario_saida").Value, "HH:mm")

                        Dorw.Cells(4).Value = TB.Fields("nome_cliente").Value


                        dbg_mesas.Rows.Add(Dorw)
                        TB.MoveNext()
                    Loop
                    ' The count is saved only when deliveries exist. With none, the earlier value
                    ' (for example 999 from login) is kept, and the Else branch at the end of the
                    ' method resets it.
                    vQuantidadeDeliveryAberto = TB.RecordCount
                End If
            End If

        Else
            ' With no open table, the grid is emptied and both counts are zeroed. The delivery
            ' check below still runs and may add delivery rows.
            dbg_mesas.Rows.Clear()
            vQuantidadeDeliveryAberto = 0
            vQuantidadeMesaAberta = 0
        End If

        ' Second pass, driven by deliveries. If the first block just saved 3 and the query still
        ' returns 3, nothing happens here. If a new delivery makes it 4 while the table count is
        ' unchanged, the whole grid is rebuilt here, tables and deliveries.
        Fechar_Recordset(TB)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            If TB.RecordCount <> vQuantidadeDeliveryAberto Then
                dbg_mesas.Rows.Clear()
                Fechar_Recordset(TB1)
                TB1 = New ADODB.Recordset
                TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB1.Open("Select * from mesa where mesa_aberta = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB1.RecordCount > 0 Then
                    TB1.MoveFirst()
                    While Not TB1.EOF
                        On Error Resume Next

                        vHora_Inicio_Delivery = TB1.Fields("hora_mesa_inicial").Value
                        vHora_Fim_Delivery = TB1.Fields("hora_ultimo_pedido").Value

                        'conta a quantidade de horas que esta a mesa
                        vConta_Delivery = vHora_Fim_Delivery.Subtract(vHora_Inicio_Delivery)
                        Dim DROW As New DataGridViewRow

                        DROW.CreateCells(dbg_mesas)
                        DROW.Cells(0).Value = TB1.Fields("id_mesa").Value
                        DROW.Cells(1).Value = Format(TB1.Fields("hora_mesa_inicial").Value, "HH:mm")
                        DROW.Cells(2).Value = Format(TB1.Fields("hora_ultimo_pedido").Value, "HH:mm")

                        DROW.Cells(3).Value = TB1.Fields("pedido_fechamento").Value
                        If vVerificarComandaMesa = "Sim" Then
                            'verifica se existe comanda nao imporessa ou nao lacada
                            Fechar_Recordset(TBPESQ)
                            TBPESQ = New ADODB.Recordset
                            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            TBPESQ.Open("Select * from comanda_b_temp where id_referencia = '" & TB1.Fields("id_mesa").Value & "' and id_mesa <> '" & "" & "' and pago = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TBPESQ.RecordCount > 0 Then
                                TBPESQ.MoveFirst()
                                vPesquisa = ""
                                Do While Not TBPESQ.EOF
                                    If TBPESQ.Fields("id_mesa").Value <> vPesquisa Then
                                        vAviso_Delivery = vAviso_Delivery & " " & TBPESQ.Fields("id_mesa").Value
                                        vPesquisa = TBPESQ.Fields("id_mesa").Value
                                    End If
                                    TBPESQ.MoveNext()
                                Loop
                            End If

                        End If
                        If TB1.Fields("nome_cliente").Value <> "" Then
                            DROW.Cells(4).Value = TB1.Fields("nome_cliente").Value
                        Else
                            DROW.Cells(4).Value = vAviso_Delivery
                        End If
                        vAviso_Delivery = ""

                        dbg_mesas.Rows.Add(DROW)
                        TB1.MoveNext()
                    End While
                Else
                    ' No table is open, so the grid keeps only the delivery rows added next.
                    dbg_mesas.Rows.Clear()
                End If

                TB.MoveFirst()

                Do While Not TB.EOF
                    Dim Dorw As New DataGridViewRow
                    On Error Resume Next
                    Dorw.CreateCells(dbg_mesas)
                    Dorw.Cells(0).Value = TB.Fields("telefone").Value
                    Dorw.Cells(1).Value = Format(TB.Fields("horario_pedido").Value, "HH:mm")
                    Dorw.Cells(2).Value = Format(TB.Fields("horario_saida").Value, "HH:mm")

                    Dorw.Cells(4).Value = TB.Fields("nome_cliente").Value


                    dbg_mesas.Rows.Add(Dorw)
                    TB.MoveNext()
                Loop
                vQuantidadeDeliveryAberto = TB.RecordCount
            End If
        ElseIf vQuantidadeDeliveryAberto <> 0 Then
            vQuantidadeDeliveryAberto = 0
            vQuantidadeMesaAberta = 999
            Carregar_Mesa_Aberta()
        End If
    End Sub

    ''' <summary>
    ''' Shows the open tables as picture labels in flow_mesas, read through the MySQL connection.
    ''' The label set is rebuilt only when the count of open tables differs from the number kept in
    ''' lbl_mesa_aberta.
    ''' </summary>
    Sub Carregar_Mesa_Aberta_New()

        ' The connection is opened here and closed at the end, so it must be closed when this
        ' method is called. Opening an already open MySqlConnection raises an error.
        WConexao.Open()

        Dim vSelect As String = "Select count(*) from mesa where mesa_aberta = 'Sim'"
        Dim vChecar As Integer
        Using comando As New MySql.Data.MySqlClient.MySqlCommand(vSelect, WConexao)
            vChecar = Convert.ToInt32(comando.ExecuteScalar())
        End Using
        ' lbl_mesa_aberta must hold a number before the first call. For example, a label of "5"
        ' with 5 open tables skips the rebuild.
        If vChecar <> CInt(lbl_mesa_aberta.Text) Then
            Dim arquivo As Image
            Dim vSelect_ As String = "Select * from mesa where mesa_aberta = 'Sim'"
            Using comando_ As New MySql.Data.MySqlClient.MySqlCommand(vSelect_, WConexao)
                Using Reader_ = comando_.ExecuteReader
                    ' The loop walks backwards because disposing a control removes it from the
                    ' collection, and counting down keeps the remaining indexes valid. Each image
                    ' is disposed first, which releases the file that Image.FromFile keeps open.
                    For i As Integer = flow_mesas.Controls.Count - 1 To 0 Step -1
                        Dim vAntigo As Label = TryCast(flow_mesas.Controls(i), Label)
                        If vAntigo IsNot Nothing AndAlso vAntigo.Image IsNot Nothing Then vAntigo.Image.Dispose()
                        flow_mesas.Controls(i).Dispose()
                    Next
                    flow_mesas.Controls.Clear()
                    While Reader_.Read

                        Dim vIdentificacao As String = Reader_("id_mesa").ToString
                        Dim vObservacao As String = Reader_("observacao").ToString
                        Dim vRetira As String = Reader_("retira").ToString
                        Dim vAviso As String = Reader_("pedido_fechamento").ToString

                        Dim vMesa As New Label

                        With vMesa
                            .Size = New Size(68, 60)
                            ' Click and double click both go to Label_Click, and the label's Name
                            ' carries the table id.
                            AddHandler .Click, AddressOf Label_Click
                            AddHandler .DoubleClick, AddressOf Label_Click
                            .TextAlign = ContentAlignment.BottomCenter
                            .Font = New Font(vMesa.Font, FontStyle.Bold)


                            ' Picture choice: retira "Sim" gives retira.jpg; an empty observacao
                            ' gives Mesa.jpg; otherwise aviso.jpg stays. For example, observacao
                            ' "x" with retira "Nao" keeps aviso.jpg. Each replaced image is
                            ' disposed before the next one is loaded.
                            If vObservacao <> "" Then 'Verifica se alguma mesa tem aviso
                                arquivo = Image.FromFile("c:\MidaLin\aviso.jpg")
                            Else
                                arquivo = Image.FromFile("c:\MidaLin\mesa.jpg")
                            End If


                            If vRetira = "Sim" Then
                                arquivo.Dispose()
                                arquivo = Image.FromFile("c:\MidaLin\retira.jpg")
                            ElseIf vObservacao = "" Then
                                arquivo.Dispose()
                                arquivo = Image.FromFile("c:\MidaLin\Mesa.jpg")
                            End If
                            .Image = arquivo
                            .ImageAlign = ContentAlignment.TopCenter

                            ' The pedido_fechamento code sets the look. "s" gives a red
                            ' background. "e" swaps in mesaf.jpg with red text. "x" gives orange.
                            ' Anything else gives white.
                            If vAviso = "s" Then
                                .BackColor = Color.Red

                            ElseIf vAviso = "e" Then
                                arquivo.Dispose()
                                arquivo = Image.FromFile("c:\MidaLin\mesaf.jpg")
                                .Image = arquivo
                                .ForeColor = Color.Red

                            ElseIf vAviso = "x" Then
                                .BackColor = Color.Orange
                                .ForeColor = Color.Black

                            Else
                                .BackColor = Color.White

                                .ForeColor = Color.Black
                            End If


                            .FlatStyle = FlatStyle.Flat
                            .Text = vIdentificacao
                            .Visible = True
                            .Name = vIdentificacao

                        End With

                        flow_mesas.Controls.Add(vMesa)

                    End While
                End Using
            End Using
        End If
        ' The stored count is updated even when no rebuild happened, so it always matches the last
        ' query.
        lbl_mesa_aberta.Text = vChecar

        WConexao.Close()

    End Sub

    ''' <summary>
    ''' A recordset is closed only when it exists and is open, because ADO raises an error when
    ''' Close is called on a recordset that is already closed.
    ''' </summary>
    Private Sub Fechar_Recordset(ByVal rs As ADODB.Recordset)
        If rs IsNot Nothing AndAlso rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
    End Sub

End Class
