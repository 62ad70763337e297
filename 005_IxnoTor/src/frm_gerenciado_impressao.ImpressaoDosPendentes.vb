' Prints pending order tickets, meaning rows of comanda_b_temp still marked impresso = 'Nao', in
' two layouts, one per routine. Both routines walk open tables (mesa) first and open deliveries
' second. For each reference they reread the impressora table and, for each printer, query the
' pending rows whose id_referencia and porta_saida match; Imprimir_Unificada also splits those
' rows by familia. Before each print they set shared variables (reference, client names, waiter
' code and name, printer) and call Print() on a new PrintDocument chosen by vTamanho_Bobina. The
' recordset variables TB, TB1, TB2, TB3 and TBPESQ are reused at fixed nesting levels, so each is
' closed before the level above it advances.
Imports System.Drawing.Printing
Partial Public Class frm_gerenciado_impressao
    Inherits Form

    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive the document's print
    ''' events. Each assignment of a new PrintDocument rebinds those handlers to the new object. The
    ''' four fields split layout (per printer or unified) from paper width (58mm or other).
    ''' </summary>
    Private WithEvents ImpComanda As PrintDocument
    Private WithEvents ImpComanda58mm As PrintDocument
    Private WithEvents ImpComandaUnificada As PrintDocument
    Private WithEvents ImpComandaUnificada58mm As PrintDocument

    ''' <summary>
    ''' Builds the text placed between single quotes in an SQL literal. Nothing and DBNull become an
    ''' empty string; anything else goes through CStr, then each backslash is doubled and each
    ''' single quote is doubled. So O'Brien becomes O''Brien and a\b becomes a\\b. Callers add the
    ''' surrounding quotes themselves.
    ''' </summary>
    Private Function Escapar_Sql(ByVal valor As Object) As String

        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""

        Return CStr(valor).Replace("\", "\\").Replace("'", "''")

    End Function

    ''' <summary>
    ''' Checks nome against each installed printer name with ordinary string equality. It returns
    ''' nome on the first match and an empty string when nothing matches, including when nome itself
    ''' is empty.
    ''' </summary>
    Private Function Impressora_Instalada(ByVal nome As String) As String

        ' Mono's PrinterName setter throws for a name with no print queue, where Windows takes it
        ' and IsValid answers False. Such a name comes back as "", for which IsValid is False, so
        ' the caller's error path runs.
        For Each instalada As String In PrinterSettings.InstalledPrinters
            If instalada = nome Then Return nome
        Next
        Return ""

    End Function

    Private Sub Imprimir_Unificada()

        ' vespaco_linha is 32 here and 20 in Imprimir_Separar_Por_Impressora. It is set once,
        ' before any Print(), so every document in this run sees the same value.
        vespaco_linha = 32

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only tables that are open and whose comanda is not blocked are collected. The
        ' per-printer routine drops the comanda_bloqueada test.
        TB.Open("Select * from mesa where mesa_aberta = '" & "Sim" & "' and comanda_bloqueada = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The RecordCount check guards MoveFirst, which ADO rejects on an empty recordset. The
        ' client-side cursor makes RecordCount an exact count here rather than -1.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                vCODIGO_REFERENCIA = TB.Fields("ID_MESA").Value

                ' Names are reset for each table so that a table without a client name does not
                ' print the previous table's names.
                vNOME_RETIRA = ""

                vNOME_CLIENTE = ""

                ' Once executed, this makes every later runtime error in the procedure, including
                ' failed queries, field reads and Print() in the delivery pass, resume at the next
                ' statement. It only takes effect if at least one table row is read, so with no
                ' open tables the delivery pass runs without it.
                On Error Resume Next

                ' vNOME_RETIRA gets the client name only for tables whose retira is 'Sim'.
                ' vNOME_CLIENTE below takes the name whatever retira holds.
                If TB.Fields("retira").Value = "Sim" Then

                    If TB.Fields("nome_cliente").Value <> "" Then

                        vNOME_RETIRA = TB.Fields("nome_cliente").Value

                    End If

                End If

                vRetira = TB.Fields("retira").Value

                If TB.Fields("nome_cliente").Value <> "" Then

                    vNOME_CLIENTE = TB.Fields("nome_cliente").Value

                End If

                TB1 = New ADODB.Recordset
                TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The printer list is reopened for every table. TB1 is reused, which is why it is
                ' closed after its loop and before TB moves on.
                TB1.Open("Select * from impressora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB1.RecordCount > 0 Then

                    TB1.MoveFirst()

                    Do While Not TB1.EOF

                        ' porta_saida serves both as the match key for comanda_b_temp rows and as
                        ' the printer name handed to the PrintDocument.
                        vCODIGO_IMPRESSORA = TB1.Fields("porta_saida").Value

                        TB2 = New ADODB.Recordset
                        TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Looping families inside printers yields one ticket per table, printer
                        ' and family that has pending rows. For example, table 5 with drinks and
                        ' food both routed to printer BAR gives two tickets on BAR.
                        TB2.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB2.RecordCount > 0 Then

                            TB2.MoveFirst()

                            Do While Not TB2.EOF

                                TB3 = New ADODB.Recordset
                                TB3.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                ' For ID_MESA 5, family 2 and printer BAR the filter reads
                                ' id_referencia = '5' and id_familia = '2' and porta_saida = 'BAR'
                                ' and impresso = 'Nao'.
                                TB3.Open("Select * from comanda_b_temp where id_referencia = '" & Escapar_Sql(vCODIGO_REFERENCIA) & "' and id_familia = '" & Escapar_Sql(TB2.Fields("id_familia").Value) & "' and porta_saida = '" & Escapar_Sql(vCODIGO_IMPRESSORA) & "' and impresso = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                                If TB3.RecordCount > 0 Then

                                    ' Only the first pending row supplies id_usuario, so the
                                    ' waiter shown is the one on that row even if later rows name
                                    ' another user.
                                    TB3.MoveFirst()

                                    TBPESQ = New ADODB.Recordset
                                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                                    ' Both branches run the same query, so pedido_app does not
                                    ' change which user is found.
                                    If TB3.Fields("pedido_app").Value = "S" Then

                                        TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                                    Else

                                        TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                                    End If

                                    If TBPESQ.RecordCount > 0 Then

                                        TBPESQ.MoveFirst()

                                        vCodigoGarcom = TBPESQ.Fields("id_usuario").Value

                                        vNomeGarcom = TBPESQ.Fields("nome").Value

                                    Else

                                        ' When id_usuario matches no user, the waiter falls back
                                        ' to code NE and name CGE instead of keeping the previous
                                        ' group's values.
                                        vCodigoGarcom = "NE"

                                        vNomeGarcom = "CGE"

                                    End If

                                    ' Any vTamanho_Bobina other than exactly '58mm' selects the
                                    ' wider document.
                                    If vTamanho_Bobina = "58mm" Then

                                        ' A new PrintDocument starts from default settings each
                                        ' time. Assigning it to the WithEvents field moves any
                                        ' Handles-bound handlers onto it.
                                        ImpComandaUnificada58mm = New PrintDocument
                                        ImpComandaUnificada58mm.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                        ' IsValid is False when the name is not a printer the
                                        ' system knows. Nothing is then printed for this group,
                                        ' and Erro_de_Impressao is called once for the group.
                                        If ImpComandaUnificada58mm.PrinterSettings.IsValid Then

                                            ' Print() runs its page events before returning, so
                                            ' the variables set above describe this group for the
                                            ' whole printout.
                                            ImpComandaUnificada58mm.Print()

                                        Else

                                            Call Erro_de_Impressao()

                                        End If

                                    Else


                                        ImpComandaUnificada = New PrintDocument
                                        ImpComandaUnificada.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                        If ImpComandaUnificada.PrinterSettings.IsValid Then

                                            ImpComandaUnificada.Print()

                                        Else

                                            Call Erro_de_Impressao()

                                        End If

                                    End If

                                    ' TBPESQ is closed only inside the branch that opened it.
                                    TBPESQ.Close()

                                End If

                                ' TB3 is closed whether or not it had rows, before TB2 advances
                                ' and a new TB3 is opened.
                                TB3.Close()

                                TB2.MoveNext()

                            Loop

                        End If

                        TB2.Close()

                        TB1.MoveNext()

                    Loop

                End If

                TB1.Close()

                TB.MoveNext()

            Loop

        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Deliveries are keyed by telefone, which is matched against the same id_referencia column
        ' that tables fill with ID_MESA. Only deliveries whose status_acompanhamento is 'Aberto'
        ' are scanned.
        TB.Open("Select * from delivery where status_acompanhamento = '" & "Aberto" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                vCODIGO_REFERENCIA = TB.Fields("telefone").Value

                ' Only vNOME_RETIRA is cleared for each delivery. vRetira and vNOME_CLIENTE are
                ' not assigned in this pass, so they keep whatever the table pass left.
                vNOME_RETIRA = ""

                TB1 = New ADODB.Recordset
                TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB1.Open("Select * from impressora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB1.RecordCount > 0 Then

                    TB1.MoveFirst()

                    Do While Not TB1.EOF

                        vCODIGO_IMPRESSORA = TB1.Fields("porta_saida").Value

                        TB3 = New ADODB.Recordset
                        TB3.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' There is no family loop here: all pending rows for one delivery and
                        ' printer go on a single ticket.
                        TB3.Open("Select * from comanda_b_temp where id_referencia = '" & Escapar_Sql(vCODIGO_REFERENCIA) & "' and porta_saida = '" & Escapar_Sql(vCODIGO_IMPRESSORA) & "' and impresso = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TB3.RecordCount > 0 Then

                            TB3.MoveFirst()

                            TBPESQ = New ADODB.Recordset
                            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                            ' When no user matches, the same placeholder as the table pass is
                            ' used for vCodigoGarcom and vNomeGarcom.
                            TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            If TBPESQ.RecordCount > 0 Then

                                TBPESQ.MoveFirst()

                                vCodigoGarcom = TBPESQ.Fields("id_usuario").Value

                                vNomeGarcom = TBPESQ.Fields("nome").Value

                            Else

                                vCodigoGarcom = "NE"

                                vNomeGarcom = "CGE"

                            End If

                            If vTamanho_Bobina = "58mm" Then

                                ImpComandaUnificada58mm = New PrintDocument
                                ImpComandaUnificada58mm.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                If ImpComandaUnificada58mm.PrinterSettings.IsValid Then

                                    ImpComandaUnificada58mm.Print()

                                Else

                                    Call Erro_de_Impressao()

                                End If

                            Else

                                ImpComandaUnificada = New PrintDocument
                                ImpComandaUnificada.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                If ImpComandaUnificada.PrinterSettings.IsValid Then

                                    ImpComandaUnificada.Print()

                                Else

                                    Call Erro_de_Impressao()

                                End If

                            End If

                            TBPESQ.Close()


                        End If

                        TB3.Close()

                        TB1.MoveNext()

                    Loop

                End If

                TB1.Close()

                TB.MoveNext()

            Loop

        End If


    End Sub

    ''' <summary>
    ''' Repeats the table-then-delivery walk without the family split, giving one ticket per
    ''' reference and printer. It prints through the ImpComanda documents and fills wHorario_Retira
    ''' for deliveries.
    ''' </summary>
    Private Sub Imprimir_Separar_Por_Impressora()

        vespaco_linha = 20

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Unlike the unified routine, open tables with a blocked comanda are included.
        TB.Open("Select * from mesa where mesa_aberta = '" & "Sim" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                vCODIGO_REFERENCIA = TB.Fields("ID_MESA").Value

                vNOME_RETIRA = ""
                ' wHorario_Retira is cleared for tables and set only in the delivery pass, from
                ' horario_entrega.
                wHorario_Retira = ""

                vNOME_CLIENTE = ""

                On Error Resume Next

                If TB.Fields("retira").Value = "Sim" Then

                    If TB.Fields("nome_cliente").Value <> "" Then

                        vNOME_RETIRA = TB.Fields("nome_cliente").Value

                    Else

                        vNOME_CLIENTE = ""

                    End If

                Else

                    vNOME_CLIENTE = ""

                End If

                ' vRetira is copied as stored, whatever retira holds, so tables with a Null retira
                ' carry that through.
                vRetira = TB.Fields("retira").Value

                If TB.Fields("nome_cliente").Value <> "" Then

                    vNOME_CLIENTE = TB.Fields("nome_cliente").Value

                Else

                    vNOME_CLIENTE = ""

                End If

                TB1 = New ADODB.Recordset
                TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB1.Open("Select * from impressora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB1.RecordCount > 0 Then

                    TB1.MoveFirst()

                    Do While Not TB1.EOF

                        vCODIGO_IMPRESSORA = TB1.Fields("porta_saida").Value

                        TB3 = New ADODB.Recordset
                        TB3.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB3.Open("Select * from comanda_b_temp where id_referencia = '" & Escapar_Sql(vCODIGO_REFERENCIA) & "' and porta_saida = '" & Escapar_Sql(vCODIGO_IMPRESSORA) & "' and impresso = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TB3.RecordCount > 0 Then

                            TB3.MoveFirst()

                            TBPESQ = New ADODB.Recordset
                            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                            If TB3.Fields("pedido_app").Value = "S" Then

                                TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            Else

                                TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            End If

                            If TBPESQ.RecordCount > 0 Then

                                TBPESQ.MoveFirst()

                                vCodigoGarcom = TBPESQ.Fields("id_usuario").Value

                                vNomeGarcom = TBPESQ.Fields("nome").Value

                            Else

                                vCodigoGarcom = "NE"

                                vNomeGarcom = "CGE"

                            End If

                            If vTamanho_Bobina = "58mm" Then

                                ImpComanda58mm = New PrintDocument
                                ImpComanda58mm.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                If ImpComanda58mm.PrinterSettings.IsValid Then

                                    ImpComanda58mm.Print()

                                Else

                                    ' Erro_de_Impressao runs only when the first pending row's
                                    ' porta_saida is not empty; otherwise an unusable printer is
                                    ' passed over without a report.
                                    If TB3.Fields("porta_saida").Value <> "" Then

                                        Call Erro_de_Impressao()

                                    End If

                                End If

                            Else

                                ' On the wide-paper path, before every print, null viagem,
                                ' aguardar_impressao and pra_ja are set to 'Nao', 'N' and '0'
                                ' across the whole comanda_b_temp table, not just this group's
                                ' rows. These updates run again for each printed group and are not
                                ' run on the 58mm path or in the delivery pass.
                                Conexao.Execute("update comanda_b_temp set viagem = '" & "Nao" & "'  where (viagem is null)")
                                Conexao.Execute("update comanda_b_temp set aguardar_impressao = 'N'  where (aguardar_impressao is null)")
                                Conexao.Execute("update comanda_b_temp set pra_ja = '0' where (pra_ja is null)")

                                ImpComanda = New PrintDocument
                                ImpComanda.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                                If ImpComanda.PrinterSettings.IsValid Then

                                    ImpComanda.Print()

                                Else

                                    If TB3.Fields("porta_saida").Value <> "" Then

                                        Call Erro_de_Impressao()

                                    End If

                                End If

                            End If

                            TBPESQ.Close()

                        End If

                        TB3.Close()

                        TB1.MoveNext()

                    Loop

                End If

                TB1.Close()

                TB.MoveNext()

            Loop

        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from delivery where status_acompanhamento = '" & "Aberto" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            ' vNOME_CLIENTE is cleared once before the delivery loop, and nothing in the loop sets
            ' it, so it stays empty for every delivery.
            vNOME_CLIENTE = ""

            TB.MoveFirst()

            Do While Not TB.EOF

                vCODIGO_REFERENCIA = TB.Fields("telefone").Value

                ' An empty horario_entrega clears wHorario_Retira, so one delivery never shows the
                ' previous delivery's time.
                If TB.Fields("horario_entrega").Value <> "" Then

                    wHorario_Retira = TB.Fields("horario_entrega").Value

                Else

                    wHorario_Retira = ""

                End If

                vNOME_RETIRA = ""

                TB1 = New ADODB.Recordset
                TB1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB1.Open("Select * from impressora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB1.RecordCount > 0 Then

                    TB1.MoveFirst()

                    Do While Not TB1.EOF

                        vCODIGO_IMPRESSORA = TB1.Fields("porta_saida").Value

                        TB3 = New ADODB.Recordset
                        TB3.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB3.Open("Select * from comanda_b_temp where id_referencia = '" & Escapar_Sql(vCODIGO_REFERENCIA) & "' and porta_saida = '" & Escapar_Sql(vCODIGO_IMPRESSORA) & "' and impresso = '" & "Nao" & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TB3.RecordCount > 0 Then

                            TB3.MoveFirst()

                            TBPESQ = New ADODB.Recordset
                            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                            ' The user lookup does not branch on pedido_app here; it is the same
                            ' query the table pass runs in both branches.
                            TBPESQ.Open("Select * from usuario where id_usuario = '" & Escapar_Sql(TB3.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            If TBPESQ.RecordCount > 0 Then

                                TBPESQ.MoveFirst()

                                vCodigoGarcom = TBPESQ.Fields("id_usuario").Value

                                vNomeGarcom = TBPESQ.Fields("nome").Value

                            Else

                                vCodigoGarcom = "NE"

                                vNomeGarcom = "CGE"

                            End If

                            ' The delivery pass always uses ImpComanda whatever vTamanho_Bobina
                            ' holds. It reports an unusable printer without the porta_saida test
                            ' used for tables.
                            ImpComanda = New PrintDocument
                            ImpComanda.PrinterSettings.PrinterName = vCODIGO_IMPRESSORA

                            If ImpComanda.PrinterSettings.IsValid Then

                                ImpComanda.Print()

                            Else

                                Call Erro_de_Impressao()

                            End If

                            TBPESQ.Close()

                        End If

                        ' TB3 is closed after every printer, whether or not it returned rows, so
                        ' the next printer opens a fresh query.
                        TB3.Close()


                        TB1.MoveNext()

                    Loop

                End If

                TB1.Close()

                TB.MoveNext()

            Loop

        End If

    End Sub

End Class
