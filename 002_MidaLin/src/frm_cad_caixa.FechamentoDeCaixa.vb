Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frm_cad_caixa
    ''' <summary>
    ''' Closes the cash session whose id is in vCODIGOCAIXA. It reads the opening row from caixa_AF
    ''' and sums every row of caixa into shared totals. It writes those totals back to caixa_AF with
    ''' status 'Fechado' and inserts a copy into the remote qm_caixa_af table. It then builds the
    ''' closing report from the configuration flags: a matrix text file with or without the summary,
    ''' a thermal print, or an on-screen report. Last, it logs, deletes the caixa's comanda_b_temp
    ''' rows and closes the form. Every report section reads the shared totals filled by the summing
    ''' loop.
    ''' </summary>
    Sub Rotina_BT_Fechar_Caixa()
        ' vContadorMesa is only reset here; nothing else in this routine reads or changes it.
        vContadorMesa = 0
        TB = New ADODB.Recordset
        ' A client-side cursor makes ADO fetch the rows into a static local copy, which is what
        ' lets RecordCount report the real row count tested below. Every recordset in this routine
        ' uses the same pattern.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from caixa_AF where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The opening amount defaults to 0 when no caixa_AF row matches. vHora_Abertura and
        ' vData_Abertura are assigned only inside the If, so with no row they keep whatever they
        ' held before, and that is what the remote insert later formats.
        vVALOR_ABERTURA = 0
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Only the first matching row is read; if several caixa_AF rows share the id, the
            ' others are ignored.
            vVALOR_ABERTURA = TB.Fields("valor_abertura").Value
            vHora_Abertura = TB.Fields("hora_abertura").Value
            vData_Abertura = TB.Fields("data_abertura").Value
        End If
        ' TB is replaced by a new recordset over caixa, where each row is one entry of this cash
        ' session. The caixa_AF recordset is not used again once its three values have been copied
        ' out.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When caixa has rows, every total is reset and then summed. Otherwise the Else branch
        ' zeroes only the payment totals.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The accumulators are zeroed before the loop so totals left by an earlier closing in
            ' the same process do not leak into this one.
            vContagem = 0
            vVALOR_TOTAL = 0
            vValor_Desconto = 0
            vVALOR_PAGAMENTO_PARCIAL = 0
            VVALOR_DINHEIRO = 0
            vVALOR_CHEQUE = 0
            vVALOR_CARTAO_DEBITO = 0
            vVALOR_CARTAO_CREDITO = 0
            vVALOR_TICKET = 0
            vVALOR_SANGRIA = 0
            vVALOR_ENTRADA = 0
            vVALOR_GARCOM = 0
            vVALOR_ENTREGA = 0
            vVALOR_TROCO = 0
            vVALOR_FIADO = 0
            vVALOR_APP_DELIVERY = 0
            qMesa1 = 0
            qMesa2 = 0
            qMesa3 = 0
            qMesa4 = 0
            qMesa5 = 0
            qMesa6 = 0
            qMesa7 = 0
            qMesa8 = 0
            qMesa9 = 0
            qMesa10 = 0
            vValor_Total_Debito_Mastercard = 0
            vValor_Total_Debito_Visa = 0
            vValor_Total_Debito_Elo = 0
            vValor_Total_Debito_Outros = 0
            vValor_Total_Credito_Mastercard = 0
            vValor_Total_Credito_Visa = 0
            vValor_Total_Credito_Elo = 0
            vValor_Total_Credito_Outros = 0
            vSoma_Qtde_Pessoas_Na_Mesa = 0
            ' Walks every caixa row once, adding each column into its matching total; vContagem
            ' ends as the number of rows read.
            Do Until TB.EOF
                ' Once executed, On Error Resume Next stays in force for the rest of the
                ' procedure, until the next On Error statement. From the first loop pass on, any
                ' statement that raises an error is skipped and execution continues with the next
                ' statement. This covers the sums here and all the report code further down.
                On Error Resume Next
                ' vVALOR_TOTAL is the plain sum of valor_total over all rows, independent of the
                ' range counters below.
                vVALOR_TOTAL = vVALOR_TOTAL + TB.Fields("valor_total").Value
                ' A row with no amount counts in no table line (a skipped comparison would enter each one).
                If vMesaAcimaDe > 0 And Not IsDBNull(TB.Fields("valor_total").Value) Then
                    ' A row whose valor_total is above vMesaAcimaDe (T) lands in at most one
                    ' counter. qMesa k counts k·T < value <= (k+1)·T for k = 1 to 9, and qMesa10
                    ' counts value > 10·T. Example with T = 50: 120 is above 100 but not above
                    ' 150, so only qMesa2 grows. 40 is not above 50 and enters none. 600 is above
                    ' 500, so qMesa10 grows.
                    If TB.Fields("valor_total").Value > vMesaAcimaDe Then
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 1 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 2 Then
                                qMesa1 = qMesa1 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 2 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 3 Then
                                qMesa2 = qMesa2 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 3 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 4 Then
                                qMesa3 = qMesa3 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 4 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 5 Then
                                qMesa4 = qMesa4 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 5 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 6 Then
                                qMesa5 = qMesa5 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 6 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 7 Then
                                qMesa6 = qMesa6 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 7 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 8 Then
                                qMesa7 = qMesa7 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 8 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 9 Then
                                qMesa8 = qMesa8 + 1
                            End If
                        End If
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 9 Then
                            If TB.Fields("valor_total").Value <= vMesaAcimaDe * 10 Then
                                qMesa9 = qMesa9 + 1
                            End If
                        End If
                        ' The last counter has no upper bound, so every value above 10·T is
                        ' counted together.
                        If TB.Fields("valor_total").Value > vMesaAcimaDe * 10 Then
                            qMesa10 = qMesa10 + 1
                        End If
                    End If
                End If

                ' Each payment, movement and card-brand column is added into its own shared total.
                ' The caixa_AF update, the remote insert and the report lines all read these
                ' totals afterwards. A new column summed here reaches those outputs only if it is
                ' added to each of them as well.
                VVALOR_DINHEIRO = VVALOR_DINHEIRO + TB.Fields("valor_dinheiro").Value
                vVALOR_CHEQUE = vVALOR_CHEQUE + TB.Fields("valor_cheque").Value
                vVALOR_CARTAO_DEBITO = vVALOR_CARTAO_DEBITO + TB.Fields("valor_cartao_debito").Value
                vVALOR_CARTAO_CREDITO = vVALOR_CARTAO_CREDITO + TB.Fields("valor_cartao_credito").Value
                vVALOR_TICKET = vVALOR_TICKET + TB.Fields("valor_ticket").Value
                vVALOR_SANGRIA = vVALOR_SANGRIA + TB.Fields("valor_sangria").Value
                vVALOR_ENTRADA = vVALOR_ENTRADA + TB.Fields("valor_entrada").Value
                ' vVALOR_TROCO is also added into the cash total after the loop, so change counts
                ' both in its own column and inside VVALOR_DINHEIRO.
                vVALOR_TROCO = vVALOR_TROCO + TB.Fields("valor_troco").Value
                vVALOR_FIADO = vVALOR_FIADO + TB.Fields("valor_fiado").Value
                vValor_Desconto = vValor_Desconto + TB.Fields("valor_desconto").Value
                vVALOR_PAGAMENTO_PARCIAL = vVALOR_PAGAMENTO_PARCIAL + TB.Fields("valor_pagamento_parcial").Value
                vVALOR_GARCOM = vVALOR_GARCOM + TB.Fields("valor_garcom").Value
                vVALOR_ENTREGA = vVALOR_ENTREGA + TB.Fields("valor_entrega").Value
                vVALOR_APP_DELIVERY = vVALOR_APP_DELIVERY + TB.Fields("valor_app_delivery").Value
                ' Card amounts are split by brand for debit and for credit. These brand totals go
                ' only to the two databases; the text reports written below do not print them.
                vValor_Total_Debito_Mastercard = vValor_Total_Debito_Mastercard + TB.Fields("debito_mastercard").Value
                vValor_Total_Debito_Visa = vValor_Total_Debito_Visa + TB.Fields("debito_visa").Value
                vValor_Total_Debito_Elo = vValor_Total_Debito_Elo + TB.Fields("debito_elo").Value
                vValor_Total_Debito_Outros = vValor_Total_Debito_Outros + TB.Fields("debito_outros").Value
                vValor_Total_Credito_Mastercard = vValor_Total_Credito_Mastercard + TB.Fields("credito_mastercard").Value
                vValor_Total_Credito_Visa = vValor_Total_Credito_Visa + TB.Fields("credito_visa").Value
                vValor_Total_Credito_Elo = vValor_Total_Credito_Elo + TB.Fields("credito_elo").Value
                vValor_Total_Credito_Outros = vValor_Total_Credito_Outros + TB.Fields("credito_outros").Value
                ' qtde_pessoa is summed across rows. Both matrix layouts print this sum; the
                ' on-screen layout does not.
                vSoma_Qtde_Pessoas_Na_Mesa = vSoma_Qtde_Pessoas_Na_Mesa + TB.Fields("qtde_pessoa").Value
                ' Only rows whose id_referencia is not the text '0000' feed the consumption total,
                ' each adding its valor_pagamento_parcial. wTaxa_Consumacao_Total is never zeroed
                ' in this routine, so it starts from its value on entry.
                If TB.Fields("id_referencia").Value <> "0000" Then
                    wTaxa_Consumacao_Total = wTaxa_Consumacao_Total + TB.Fields("valor_pagamento_parcial").Value
                End If
                vContagem = vContagem + 1 'qtde de lançamentos
                TB.MoveNext()
            Loop
            ' Change is folded into cash once, after the loop. Example: rows summing 150.00 in
            ' cash and 10.00 in change leave VVALOR_DINHEIRO at 160.00. That is the cash figure
            ' the update, the remote insert and every report use.
            VVALOR_DINHEIRO = VVALOR_DINHEIRO + vVALOR_TROCO
        Else
            ' With no caixa rows, only the payment totals are zeroed here. vVALOR_TOTAL,
            ' vContagem, the qMesa counters and wTaxa_Consumacao_Total are not touched on this
            ' path and keep their values from entry.
            VVALOR_DINHEIRO = 0
            vVALOR_CHEQUE = 0
            vVALOR_CARTAO_DEBITO = 0
            vVALOR_CARTAO_CREDITO = 0
            vVALOR_TICKET = 0
            vVALOR_SANGRIA = 0
            vVALOR_ENTRADA = 0
            vVALOR_TROCO = 0
            vVALOR_FIADO = 0
            vValor_Desconto = 0
            vVALOR_PAGAMENTO_PARCIAL = 0
            vVALOR_GARCOM = 0
            vVALOR_ENTREGA = 0
            vVALOR_APP_DELIVERY = 0
            vValor_Total_Debito_Mastercard = 0
            vValor_Total_Debito_Visa = 0
            vValor_Total_Debito_Elo = 0
            vValor_Total_Debito_Outros = 0
            vValor_Total_Credito_Mastercard = 0
            vValor_Total_Credito_Visa = 0
            vValor_Total_Credito_Elo = 0
            vValor_Total_Credito_Outros = 0
            vSoma_Qtde_Pessoas_Na_Mesa = 0
        End If

        'baixo total valor do caixa no cadastro mestre.
        Conexao.Execute("update caixa_af set valor_total = '" & Replace(vVALOR_TOTAL, ",", ".") & "', valor_dinheiro = '" & Replace(VVALOR_DINHEIRO, ",", ".") & "', valor_cheque = '" & Replace(vVALOR_CHEQUE, ",", ".") & "', valor_cartao_debito = '" & Replace(vVALOR_CARTAO_DEBITO, ",", ".") & "', valor_cartao_credito = '" & Replace(vVALOR_CARTAO_CREDITO, ",", ".") & "', valor_ticket = '" & Replace(vVALOR_TICKET, ",", ".") & "', valor_sangria = '" & Replace(vVALOR_SANGRIA, ",", ".") & "', valor_entrada = '" & Replace(vVALOR_ENTRADA, ",", ".") & "', valor_garcom = '" & Replace(vVALOR_GARCOM, ",", ".") & "', valor_entrega = '" & Replace(vVALOR_ENTREGA, ",", ".") & "', valor_total = '" & Replace(vVALOR_TOTAL, ",", ".") & "', hora_fechamento = '" & Format(CDate(lbl_hora.Text), "HH:mm") & "', data_fechamento = '" & Format(CDate(lbl_data.Text), "yyyy/MM/dd") & "', valor_troco = '" & Replace(vVALOR_TROCO, ",", ".") & "', valor_fiado = '" & Replace(vVALOR_FIADO, ",", ".") & "', valor_desconto = '" & Replace(vValor_Desconto, ",", ".") & "', valor_app_delivery = '" & Replace(vVALOR_APP_DELIVERY, ",", ".") & "', valor_pagamento_parcial = '" & Replace(vVALOR_PAGAMENTO_PARCIAL, ",", ".") & "', debito_mastercard = '" & Replace(vValor_Total_Debito_Mastercard, ",", ".") & "', debito_visa = '" & Replace(vValor_Total_Debito_Visa, ",", ".") & "', debito_elo = '" & Replace(vValor_Total_Debito_Elo, ",", ".") & "', debito_outros = '" & Replace(vValor_Total_Debito_Outros, ",", ".") & "', credito_mastercard = '" & Replace(vValor_Total_Credito_Mastercard, ",", ".") & "', credito_visa = '" & Replace(vValor_Total_Credito_Visa, ",", ".") & "', credito_elo = '" & Replace(vValor_Total_Credito_Elo, ",", ".") & "', credito_outros = '" & Replace(vValor_Total_Credito_Outros, ",", ".") & "', qtde_pessoa = '" & Replace(vSoma_Qtde_Pessoas_Na_Mesa, ",", ".") & "', status = 'Fechado' where id_caixa = '" & vCODIGOCAIXA & "'")

        ' By this point the local caixa_AF row has been rewritten with the totals and status
        ' 'Fechado'. The same closing is now copied to a remote MySQL database. Conexao_Mysql1 is
        ' called only after every MyConex setting is filled, and the command below uses Conexao1
        ' right after that call.
        vLocal_Acesso = "servidor.example"
        MyConex.Driver1 = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name1 = "Conexão com Mysql"
        MyConex.Host1 = vLocal_Acesso
        MyConex.User1 = "YOUR_DB_USER"
        MyConex.Senha1 = "YOUR_DB_PASSWORD"
        MyConex.Porta1 = 3306
        MyConex.Banco1 = "banco_remoto"
        Conexao_Mysql1()
        ' The insert uses positional '?' placeholders. ADO binds parameters in the order they are
        ' appended, so the AdicionarParametroTexto calls below must follow the column list
        ' exactly. They skip status and caminho_arquivo, which are literals in the VALUES list:
        ' 'Fechado' and an empty string.
        Dim cmdCaixaRemoto As New ADODB.Command
        cmdCaixaRemoto.ActiveConnection = Conexao1
        ' The list names 35 columns and has 33 placeholders. The 33 calls below fill them in
        ' order: 13 before 'Fechado', 9 between it and the empty caminho_arquivo, and 11 after.
        cmdCaixaRemoto.CommandText = "insert into qm_caixa_af(id_caixa,id_usuario,hora_abertura,data_abertura,hora_fechamento,data_fechamento,valor_total," & _
                         "valor_desconto, valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_abertura,valor_sangria," & _
                         " valor_entrada,valor_garcom,valor_troco,valor_fiado,valor_entrega,valor_pagamento_parcial,turno,caminho_arquivo,valor_app_delivery," & _
                         " debito_mastercard,debito_visa,debito_elo,debito_outros,credito_mastercard,credito_visa,credito_elo,credito_outros,qtde_pessoa," & _
                         " cnpj) values (?,?,?,?,?,?,?,?,?,?,?,?,?,'Fechado',?,?,?,?,?,?,?,?,?,'',?,?,?,?,?,?,?,?,?,?,?)"
        ' The remote id_caixa comes from lbl_prox_caixa.Text, while every local query here filters
        ' by vCODIGOCAIXA. Both must hold the same id for the remote row to match the local one.
        AdicionarParametroTexto(cmdCaixaRemoto, lbl_prox_caixa.Text)
        AdicionarParametroTexto(cmdCaixaRemoto, txt_usuario.Text)
        ' Opening time and date come from the caixa_AF row read at the start. Closing time and
        ' date come from the lbl_hora and lbl_data labels. All four are reformatted as HH:mm and
        ' yyyy/MM/dd text.
        AdicionarParametroTexto(cmdCaixaRemoto, Format(CDate(vHora_Abertura), "HH:mm"))
        AdicionarParametroTexto(cmdCaixaRemoto, Format(CDate(vData_Abertura), "yyyy/MM/dd"))
        AdicionarParametroTexto(cmdCaixaRemoto, Format(CDate(lbl_hora.Text), "HH:mm"))
        AdicionarParametroTexto(cmdCaixaRemoto, Format(CDate(lbl_data.Text), "yyyy/MM/dd"))
        ' Replace on a number first turns it into text in the current culture, then swaps a
        ' decimal comma for a point. Under a comma culture, 1234,5 is sent as '1234.5'. Every
        ' amount goes to the server as text.
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_TOTAL, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Desconto, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(VVALOR_DINHEIRO, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_CHEQUE, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_CARTAO_DEBITO, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_CARTAO_CREDITO, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_TICKET, ",", "."))
        ' The opening amount is appended right after the thirteenth value, matching
        ' valor_abertura, which follows the literal 'Fechado' in the column list.
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_ABERTURA, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_SANGRIA, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_ENTRADA, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_GARCOM, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_TROCO, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_FIADO, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_ENTREGA, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_PAGAMENTO_PARCIAL, ",", "."))
        ' turno takes the combo box text exactly as shown.
        AdicionarParametroTexto(cmdCaixaRemoto, cmb_turno.Text)
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vVALOR_APP_DELIVERY, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Debito_Mastercard, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Debito_Visa, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Debito_Elo, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Debito_Outros, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Credito_Mastercard, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Credito_Visa, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Credito_Elo, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vValor_Total_Credito_Outros, ",", "."))
        AdicionarParametroTexto(cmdCaixaRemoto, Replace(vSoma_Qtde_Pessoas_Na_Mesa, ",", "."))
        ' The last placeholder is cnpj, filled from vCNPJ_Emitente.
        AdicionarParametroTexto(cmdCaixaRemoto, vCNPJ_Emitente)
        ' The insert runs once per closing; nothing here checks whether a row for this id already
        ' exists remotely.
        cmdCaixaRemoto.Execute()

        ' vValor_Faturado sums comanda_a.valor for this caixa. It is printed as the sales value,
        ' separately from the received total vValor.
        vValor_Faturado = 0
        TBCom_A = New ADODB.Recordset
        TBCom_A.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBCom_A.Open("Select * from comanda_a where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBCom_A.RecordCount > 0 Then
            TBCom_A.MoveFirst()
            Do Until TBCom_A.EOF
                vValor_Faturado = vValor_Faturado + TBCom_A.Fields("valor").Value
                TBCom_A.MoveNext()
            Loop
        End If
        ' Picks one of four outputs. With printing on and a matrix printer, a text file gets
        ' either the summary layout (vImp_Resumo_Caixa = 'Sim') or the detailed layout. Any other
        ' printer type goes to a thermal PrintDocument. With printing off, a text file is built
        ' and shown on screen. Only the exact text 'Sim' turns printing on.
        If vImprimir_Fechamento_Caixa = "Sim" Then
            'EMITE FECHAMENTO DE CAIXA NA IMPRESSORA MATRICIAL COM O RESUMO.
            If vTp_Imp_Caixa = "MATRICIAL" Then
                If vImp_Resumo_Caixa = "Sim" Then
                    'EMITE FECHAMENTO DE CAIXA NA IMPRESSORA MATRICIAL COM O RESUMO.
                    vCodigoImpressao = vPesquisa1 & Format(Now, "ddMMyyyyhhmmss") & "FC.txt"
                    ' The file name combines vPesquisa1, the current date and time, and the suffix
                    ' FC.txt. It is kept in vCodigoImpressao because the printer copy later in
                    ' this routine rebuilds the path from it. File.CreateText overwrites any file
                    ' with that name.
                    Dim s As StreamWriter = File.CreateText("c:\MidaLin\Caixa\" & vCodigoImpressao)
                    s.WriteLine("FECHAMENTO DE CAIXA    " & vCODIGOCAIXA)
                    ' Format with an empty format string returns the label text unchanged, so date
                    ' and time print exactly as the labels show them.
                    s.WriteLine("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""))
                    s.WriteLine("---------------------------------------")
                    ' Amounts print with two decimals in the current culture, right-aligned in 9
                    ' characters after the 29-character label. For example, 45.5 becomes '
                    ' 45,50' or '    45.50'. Wider values are not cut; they just lengthen the
                    ' line.
                    s.WriteLine("Valor de ABERTURA..........R$" & Format(vVALOR_ABERTURA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("---------------------------------------")
                    s.WriteLine("FORMA DE PAGAMETO                 VALOR")
                    ' Each payment line prints only when its VMOSTRA flag is exactly 'Sim'. Hidden
                    ' amounts still count in the totals further down.
                    If vMOSTRA_DINHEIRO = "Sim" Then
                        s.WriteLine("Valor em Dinheiro..........R$" & Format(VVALOR_DINHEIRO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CHEQUE = "Sim" Then
                        ' This line prints the cheque total under the PIX label; the on-screen
                        ' layout labels the same amount Cheque.
                        s.WriteLine("Valor em PIX...............R$" & Format(vVALOR_CHEQUE, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CARTAO_DEBITO = "Sim" Then
                        s.WriteLine("Valor em Cartao Debito.....R$" & Format(vVALOR_CARTAO_DEBITO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CARTAO_CREDITO = "Sim" Then
                        s.WriteLine("Valor em Cartao Credito....R$" & Format(vVALOR_CARTAO_CREDITO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_TICKET = "Sim" Then
                        s.WriteLine("Valor em Ticket............R$" & Format(vVALOR_TICKET, "##0.00").PadLeft(9, " "))
                    End If
                    ' The APP delivery, withdrawal (sangria) and entry lines print whatever the
                    ' flags say.
                    s.WriteLine("Valor em APP Delivery......R$" & Format(vVALOR_APP_DELIVERY, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Retirada..........R$" & Format(vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Entrada...........R$" & Format(vVALOR_ENTRADA, "##0.00").PadLeft(9, " "))
                    If VMOSTRA_FIADO = "Sim" Then
                        s.WriteLine("Valor em Fiado.............R$" & Format(vVALOR_FIADO, "##0.00").PadLeft(9, " "))
                    End If
                    ' vValor is the received total. With vCONTA_RESUMIDA = 'Nao', entries are
                    ' added and withdrawals subtracted; any other value leaves both out. Example:
                    ' cash 100, cheque 20, debit 50, credit 80, ticket 0, app 30, entry 15,
                    ' withdrawal 40 gives 255 with 'Nao' and 280 otherwise. Fiado, service fee,
                    ' delivery fee and discount never enter vValor.
                    If vCONTA_RESUMIDA = "Nao" Then
                        vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
                    Else
                        vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine("Valor Total................R$" & Format(vValor, "##0.00").PadLeft(9, " "))
                    ' Adds the opening amount to the received total. With the numbers above and an
                    ' opening of 50, it prints 305.00 under 'Nao'.
                    s.WriteLine("Valor Total + Abertura.....R$" & Format(vValor + vVALOR_ABERTURA, "#0.00").PadLeft(9, " "))
                    s.WriteLine()
                    s.WriteLine("Valor de venda.............R$" & Format(vValor_Faturado, "#0.00").PadLeft(9, " "))
                    s.WriteLine()
                    s.WriteLine("Desconsiderado valor da abertura.")
                    s.WriteLine("Somente valores em recebidos.")

                    s.WriteLine("---------------------------------------")
                    ' Cash expected in the drawer is opening + cash + entries − withdrawals,
                    ' independent of vCONTA_RESUMIDA. With opening 50, cash 100, entry 15 and
                    ' withdrawal 40, it prints 125.00.
                    s.WriteLine("Aber+Dinh+Ent-Sang R$" & Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("---------------------------------------")

                    s.WriteLine("Outras Informações.")
                    ' The entry count uses the amount format too, so 12 rows print as 12,00 or
                    ' 12.00.
                    s.WriteLine("Quantidade de recebimentos   " & Format(vContagem, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Desconto..........R$" & Format(vValor_Desconto, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor de Taxa Servico......R$" & Format(vVALOR_GARCOM, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor da Entrega...........R$" & Format(vVALOR_ENTREGA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Quantidade Pessoas..........." & Format(vSoma_Qtde_Pessoas_Na_Mesa, "##0.00").PadLeft(9, " "))
                    s.WriteLine("---------------------------------------")
                    ' When the cashier was asked for counted values, they are read straight from
                    ' the text boxes of frm_caixa_confirma_valor. That form must still be open
                    ' with its boxes filled when this runs. It is closed only after the
                    ' differences have been computed.
                    If vSolicitar_Valor_Fechamento_Caixa = "Sim" Then
                        s.WriteLine("VALORES INFORMADOS PELO CAIXA")
                        s.WriteLine("Valor em Dinheiro..........R$" & frm_caixa_confirma_valor.txt_valor_dinheiro.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em PIX...............R$" & frm_caixa_confirma_valor.txt_valor_cheque.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Cartao Debito.....R$" & frm_caixa_confirma_valor.txt_valor_cartao_debito.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Cartao Credito....R$" & frm_caixa_confirma_valor.txt_valor_cartao_credito.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Ticket............R$" & frm_caixa_confirma_valor.txt_valor_ticket.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em APP Delivery......R$" & frm_caixa_confirma_valor.txt_valor_app_delivery.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Fiado.............R$" & frm_caixa_confirma_valor.txt_valor_assina.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Sangria...........R$" & frm_caixa_confirma_valor.txt_valor_sangria.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Entrada...........R$" & frm_caixa_confirma_valor.txt_valor_entrada.Text.PadLeft(9, " "))
                        ' In VB.NET the trailing As Double applies to every name in the list, so
                        ' all nine differences are Double.
                        Dim vDif_valor_1, vDif_valor_2, vDif_valor_3, vDif_valor_4, vDif_valor_5, vDif_valor_6, vDif_valor_7, vDif_valor_8, vDif_valor_9 As Double
                        ' Each difference is counted minus computed. Typed cash of 150 against a
                        ' computed 160 prints −10,00, a shortfall; a positive value means more was
                        ' counted than recorded. Fiado is compared with txt_valor_assina and the
                        ' cheque total with txt_valor_cheque.
                        vDif_valor_1 = CDbl(frm_caixa_confirma_valor.txt_valor_dinheiro.Text) - VVALOR_DINHEIRO
                        vDif_valor_2 = CDbl(frm_caixa_confirma_valor.txt_valor_cheque.Text) - vVALOR_CHEQUE
                        vDif_valor_3 = CDbl(frm_caixa_confirma_valor.txt_valor_cartao_debito.Text) - vVALOR_CARTAO_DEBITO
                        vDif_valor_4 = CDbl(frm_caixa_confirma_valor.txt_valor_cartao_credito.Text) - vVALOR_CARTAO_CREDITO
                        vDif_valor_5 = CDbl(frm_caixa_confirma_valor.txt_valor_ticket.Text) - vVALOR_TICKET
                        vDif_valor_6 = CDbl(frm_caixa_confirma_valor.txt_valor_app_delivery.Text) - vVALOR_APP_DELIVERY
                        vDif_valor_7 = CDbl(frm_caixa_confirma_valor.txt_valor_assina.Text) - vVALOR_FIADO
                        vDif_valor_8 = CDbl(frm_caixa_confirma_valor.txt_valor_sangria.Text) - vVALOR_SANGRIA
                        vDif_valor_9 = CDbl(frm_caixa_confirma_valor.txt_valor_entrada.Text) - vVALOR_ENTRADA
                        s.WriteLine()
                        s.WriteLine()
                        s.WriteLine("DIFERENÇA APURADA")
                        s.WriteLine("Dif Dinheiro...............R$" & Format(vDif_valor_1, "##0.00").PadLeft(9, " "))
                        s.WriteLine("Dif PIX....................R$" & Format(vDif_valor_2, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Cartao Debito..........R$" & Format(vDif_valor_3, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Cartao Credito.........R$" & Format(vDif_valor_4, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Ticket.................R$" & Format(vDif_valor_5, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif APP Delivery...........R$" & Format(vDif_valor_6, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Fiado..................R$" & Format(vDif_valor_7, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Sangria................R$" & Format(vDif_valor_8, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Entrada................R$" & Format(vDif_valor_9, "#0.00").PadLeft(9, " "))
                        frm_caixa_confirma_valor.Close()
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    ' The consumption block appears only when the total gathered from rows with
                    ' id_referencia other than '0000' is positive.
                    If wTaxa_Consumacao_Total > 0 Then
                        s.WriteLine("******  VALOR PAGO DE CONSUMAÇÃO ******")
                        s.WriteLine("Vlr. Total de Consumação...R$" & Format(wTaxa_Consumacao_Total, "##0.00").PadLeft(9, " "))
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    ' Each deleted item prints as: the reference left-padded with zeros to 6
                    ' digits (42 becomes 000042), the quantity right-aligned in 7, then status and
                    ' product description.
                    If vImprimirItensCancelados = "Sim" Then
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            s.WriteLine("******* ITENS EXCLUIDOS *******")
                            s.WriteLine("Comand - Quant - Produto ")
                            Do Until TBPESQ.EOF
                                s.WriteLine(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & " " & TBPESQ.Fields("quantidade").Value.ToString.PadLeft(7, " ") & "   " & TBPESQ.Fields("status").Value & " " & TBPESQ.Fields("descricao_produto").Value)
                                TBPESQ.MoveNext()
                            Loop
                        End If
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    ' StreamWriter.WriteLine(String, Object) treats the first argument as a format
                    ' string. It has no placeholders, so only ESC followed by 'm' is written and
                    ' the length argument has no effect.
                    s.WriteLine(Chr(27) + "m", Len(Chr(27) + "m")) 'corta papel
                    ' The writer is closed before File.Copy so every buffered line is on disk when
                    ' the file is sent to the printer.
                    s.Close()
                    ' Turns on resume-next handling here (it may already be active from the
                    ' summing loop), so a failing copy to the printer path does not stop the
                    ' database updates that follow.
                    On Error Resume Next
                    VCaminhoArquivo = "c:\MidaLin\Caixa\" & vCodigoImpressao
                    ' Sending to the printer is a plain file copy onto the path in
                    ' cmb_impressora_caixa.Text, with overwrite allowed. The printer receives the
                    ' raw text, including the control bytes written above.
                    File.Copy("c:\MidaLin\Caixa\" & vCodigoImpressao, cmb_impressora_caixa.Text, True)
                    ' Each backslash of the saved path is doubled inside the SQL literal, so
                    ' c:\MidaLin\Caixa\x.txt is sent as c:\\MidaLin\\Caixa\\x.txt.
                    Conexao.Execute("update caixa_af set caminho_arquivo = '" & Replace(VCaminhoArquivo, "\", "\\") & "' where id_caixa = '" & vCODIGOCAIXA & "'")
                    ' The summary layout never reads comanda_b_temp, so its rows for the caixa in
                    ' lbl_prox_caixa.Text can be removed right after printing.
                    sql = ("delete From comanda_b_temp where id_caixa = '" & lbl_prox_caixa.Text & "'")
                    Conexao.Execute(sql)
                    ' Tables whose mesa_aberta is 'Nao' get numeracao_sequencial set back to
                    ' 'Nao'. The same update runs again at the end of the routine.
                    sql = "update mesa set numeracao_sequencial = 'Nao' where mesa_aberta = 'Nao'"
                    Conexao.Execute(sql)
                Else
                    'EMITE FECHAMENTO DE CAIXA SEM O RESUMO
                    vCodigoImpressao = vPesquisa1 & Format(Now, "ddMMyyyyhhmmss") & "FC.txt"
                    ' The detailed layout repeats the summary header and totals, then adds the
                    ' range counts, the waiter section and the product section. Those sections
                    ' read comanda_b_temp, so its rows must still exist here; they are deleted
                    ' only at the end of the routine.
                    Dim s As StreamWriter = File.CreateText("c:\MidaLin\Caixa\" & vCodigoImpressao)
                    s.WriteLine("FECHAMENTO DE CAIXA    " & vCODIGOCAIXA)
                    s.WriteLine("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""))
                    s.WriteLine("---------------------------------------")
                    s.WriteLine("Valor de ABERTURA..........R$" & Format(vVALOR_ABERTURA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("---------------------------------------")
                    s.WriteLine("FORMA DE PAGAMETO                 VALOR")
                    If vMOSTRA_DINHEIRO = "Sim" Then
                        s.WriteLine("Valor em Dinheiro..........R$" & Format(VVALOR_DINHEIRO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CHEQUE = "Sim" Then
                        s.WriteLine("Valor em PIX...............R$" & Format(vVALOR_CHEQUE, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CARTAO_DEBITO = "Sim" Then
                        s.WriteLine("Valor em Cartao Debito.....R$" & Format(vVALOR_CARTAO_DEBITO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_CARTAO_CREDITO = "Sim" Then
                        s.WriteLine("Valor em Cartao Credito....R$" & Format(vVALOR_CARTAO_CREDITO, "##0.00").PadLeft(9, " "))
                    End If
                    If VMOSTRA_TICKET = "Sim" Then
                        s.WriteLine("Valor em Ticket............R$" & Format(vVALOR_TICKET, "##0.00").PadLeft(9, " "))
                    End If
                    s.WriteLine("Valor em APP Delivery......R$" & Format(vVALOR_APP_DELIVERY, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Sangria...........R$" & Format(vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Entrada...........R$" & Format(vVALOR_ENTRADA, "##0.00").PadLeft(9, " "))
                    If VMOSTRA_FIADO = "Sim" Then
                        s.WriteLine("Valor em Fiado.............R$" & Format(vVALOR_FIADO, "##0.00").PadLeft(9, " "))
                    End If
                    If vCONTA_RESUMIDA = "Nao" Then
                        vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
                    Else
                        vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine("Valor Total................R$" & Format(vValor, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor Total + Abertura.....R$" & Format(vValor + vVALOR_ABERTURA, "#0.00").PadLeft(9, " "))
                    s.WriteLine("Valor de venda.............R$" & Format(vValor_Faturado, "#0.00").PadLeft(9, " "))
                    s.WriteLine()
                    s.WriteLine("Desconsiderado valor da abertura.")
                    s.WriteLine("Somente valores em recebidos.")


                    s.WriteLine("---------------------------------------")
                    s.WriteLine("Aber+Dinh+Ent-Sang R$" & Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("---------------------------------------")

                    s.WriteLine("Outras Informações.")
                    s.WriteLine("Quantidade de recebimentos   " & Format(vContagem, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor em Desconto..........R$" & Format(vValor_Desconto, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor de Taxa Servico......R$" & Format(vVALOR_GARCOM, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Valor da Entrega...........R$" & Format(vVALOR_ENTREGA, "##0.00").PadLeft(9, " "))
                    s.WriteLine("Quantidade Pessoas..........." & Format(vSoma_Qtde_Pessoas_Na_Mesa, "##0.00").PadLeft(9, " "))



                    s.WriteLine("---------------------------------------")
                    If vSolicitar_Valor_Fechamento_Caixa = "Sim" Then
                        s.WriteLine("VALORES INFORMADOS PELO CAIXA")
                        s.WriteLine("Valor em Dinheiro..........R$" & frm_caixa_confirma_valor.txt_valor_dinheiro.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em PIX...............R$" & frm_caixa_confirma_valor.txt_valor_cheque.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Cartao Debito.....R$" & frm_caixa_confirma_valor.txt_valor_cartao_debito.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Cartao Credito....R$" & frm_caixa_confirma_valor.txt_valor_cartao_credito.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Ticket............R$" & frm_caixa_confirma_valor.txt_valor_ticket.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em APP Delivery......R$" & frm_caixa_confirma_valor.txt_valor_app_delivery.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Fiado.............R$" & frm_caixa_confirma_valor.txt_valor_assina.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Sangria...........R$" & frm_caixa_confirma_valor.txt_valor_sangria.Text.PadLeft(9, " "))
                        s.WriteLine("Valor em Entrada...........R$" & frm_caixa_confirma_valor.txt_valor_entrada.Text.PadLeft(9, " "))
                        Dim vDif_valor_1, vDif_valor_2, vDif_valor_3, vDif_valor_4, vDif_valor_5, vDif_valor_6, vDif_valor_7, vDif_valor_8, vDif_valor_9 As Double
                        vDif_valor_1 = CDbl(frm_caixa_confirma_valor.txt_valor_dinheiro.Text) - VVALOR_DINHEIRO
                        vDif_valor_2 = CDbl(frm_caixa_confirma_valor.txt_valor_cheque.Text) - vVALOR_CHEQUE
                        vDif_valor_3 = CDbl(frm_caixa_confirma_valor.txt_valor_cartao_debito.Text) - vVALOR_CARTAO_DEBITO
                        vDif_valor_4 = CDbl(frm_caixa_confirma_valor.txt_valor_cartao_credito.Text) - vVALOR_CARTAO_CREDITO
                        vDif_valor_5 = CDbl(frm_caixa_confirma_valor.txt_valor_ticket.Text) - vVALOR_TICKET
                        vDif_valor_6 = CDbl(frm_caixa_confirma_valor.txt_valor_app_delivery.Text) - vVALOR_APP_DELIVERY
                        vDif_valor_7 = CDbl(frm_caixa_confirma_valor.txt_valor_assina.Text) - vVALOR_FIADO
                        vDif_valor_8 = CDbl(frm_caixa_confirma_valor.txt_valor_sangria.Text) - vVALOR_SANGRIA
                        vDif_valor_9 = CDbl(frm_caixa_confirma_valor.txt_valor_entrada.Text) - vVALOR_ENTRADA
                        s.WriteLine()
                        s.WriteLine()
                        s.WriteLine("DIFERENÇA APURADA")
                        s.WriteLine("Dif Dinheiro...............R$" & Format(vDif_valor_1, "##0.00").PadLeft(9, " "))
                        s.WriteLine("Dif PIX....................R$" & Format(vDif_valor_2, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Cartao Debito..........R$" & Format(vDif_valor_3, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Cartao Credito.........R$" & Format(vDif_valor_4, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Ticket.................R$" & Format(vDif_valor_5, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif APP Delivery...........R$" & Format(vDif_valor_6, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Fiado..................R$" & Format(vDif_valor_7, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Sangria................R$" & Format(vDif_valor_8, "#0.00").PadLeft(9, " "))
                        s.WriteLine("Dif Entrada................R$" & Format(vDif_valor_9, "#0.00").PadLeft(9, " "))
                        frm_caixa_confirma_valor.Close()
                    End If
                    ' Range counts print only when vImpAcimaDe is 'Sim', and only for ranges with
                    ' at least one row. The label shows each range's lower bound: with T = 50,
                    ' qMesa2 = 3 prints 'Qtde. Mesa acima de 100,00 3'.
                    If vImpAcimaDe = "Sim" Then
                        'TESTA SE EXISTE DADOS NO CONTADOR
                        If qMesa1 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 1, "#0.00") & " " & qMesa1)
                        End If
                        If qMesa2 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 2, "#0.00") & " " & qMesa2)
                        End If
                        If qMesa3 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 3, "#0.00") & " " & qMesa3)
                        End If
                        If qMesa4 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 4, "#0.00") & " " & qMesa4)
                        End If
                        If qMesa5 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 5, "#0.00") & " " & qMesa5)
                        End If
                        If qMesa6 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 6, "#0.00") & " " & qMesa6)
                        End If
                        If qMesa7 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 7, "#0.00") & " " & qMesa7)
                        End If
                        If qMesa8 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 8, "#0.00") & " " & qMesa8)
                        End If
                        If qMesa9 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 9, "#0.00") & " " & qMesa9)
                        End If
                        If qMesa10 > 0 Then
                            s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 10, "#0.00") & " " & qMesa10)
                        End If
                    End If
                    s.WriteLine("---------------------------------------")
                    'EMITIR RESUMO DOS GARCONS
                    If vImprimirResumoGarcom = "Sim" Then
                        ' For each user, sums valor_total of the comanda_b_temp rows with that
                        ' id_usuario in this caixa, found by lbl_prox_caixa.Text. Users with no
                        ' rows or a total of 0 or less print nothing. TB is reused for the user
                        ' list because the caixa rows are no longer needed.
                        s.WriteLine("RESUMO DOS GARCONS")
                        TB = New ADODB.Recordset
                        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB.RecordCount > 0 Then
                            TB.MoveFirst()
                            Do Until TB.EOF
                                TBPESQ = New ADODB.Recordset
                                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                ' One query runs per user, each opening a fresh recordset in
                                ' TBPESQ.
                                TBPESQ.Open("Select * from comanda_b_temp where id_usuario = '" & TB.Fields("id_usuario").Value & "' and id_caixa = '" & lbl_prox_caixa.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                vSoma_Valor = 0
                                If TBPESQ.RecordCount > 0 Then
                                    TBPESQ.MoveFirst()
                                    Do Until TBPESQ.EOF
                                        vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                                        TBPESQ.MoveNext()
                                    Loop
                                    If vSoma_Valor > 0 Then
                                        s.WriteLine(TB.Fields("nome").Value & " vendeu " & Format(vSoma_Valor, "#0.00"))
                                    End If
                                End If
                                TB.MoveNext()
                            Loop
                        End If
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    If wTaxa_Consumacao_Total > 0 Then
                        s.WriteLine("****** VALOR PAGO DE  CONSUMAÇÃO ******")
                        s.WriteLine("Vlr. Total de Consumação...R$" & Format(wTaxa_Consumacao_Total, "##0.00").PadLeft(9, " "))
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine("---------------------------------------")
                    s.WriteLine("RESUMO DOS PRODUTOS")
                    ' Only a warning banner is printed here when any deleted item exists. The list
                    ' itself comes later, and only if vImprimirItensCancelados is 'Sim'.
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        s.WriteLine("---------------------------------------")
                        s.WriteLine("******* EXISTEM ITENS EXCLUIDOS *******")
                        s.WriteLine("---------------------------------------")
                    End If

                    'IMPRIME RESUMO DOS PRODUTOS EM CAIXA
                    If vSepara_Prod_Fam_Fecha_Caixa = "Nao" Then
                        ' vSoma_Valor and vSoma_Quantidade are running sums for one product.
                        ' vSOMA_TOTAL, the grand total printed after the list, is not zeroed on
                        ' this branch (the family branch zeroes it), so it starts from its value
                        ' on entry.
                        vSoma_Valor = 0
                        vSoma_Quantidade = 0
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Rows must arrive ordered by id_produto, because the loop prints one line
                        ' per run of equal product ids; without the order by, a product could be
                        ' split over several lines.
                        TBPESQ.Open("Select * from comanda_b_temp where id_caixa = '" & vCODIGOCAIXA & "' order by id_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            ' Control break over the sorted rows: add the current row, step
                            ' forward, and close the group when the next id differs or the end is
                            ' reached. Example: A (qty 1, 10.00), A (qty 2, 20.00), B (qty 1,
                            ' 5.00) prints '   3 A… 30,00' when the cursor reaches B, then '   1
                            ' B… 5,00' at the end.
                            Do Until TBPESQ.EOF
                                Dim vPRODUTO_ANTES, vDESCRICAO_ANTES, vPRODUTO_PROX, vDESCRICAO_PROX As String
                                vPRODUTO_ANTES = TBPESQ.Fields("id_produto").Value
                                vDESCRICAO_ANTES = TBPESQ.Fields("descricao_produto").Value
                                vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                                vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").Value
                                TBPESQ.MoveNext()
                                vPRODUTO_PROX = TBPESQ.Fields("id_produto").Value

                                ' The EOF test closes the last group, which has no following row
                                ' to differ from.
                                If vPRODUTO_ANTES <> vPRODUTO_PROX Or TBPESQ.EOF = True Then
                                    If vSoma_Valor > 0 Then
                                        ' Passing the sum through Format leaves the printed amount
                                        ' with two decimals; in a comma culture, 37.5 becomes
                                        ' 37,50.
                                        vSoma_Valor = Format(vSoma_Valor, "##0.00")
                                        ' A product line is the quantity right-aligned in 4, then
                                        ' the first 24 characters of the description padded to 24,
                                        ' then the amount right-aligned in 6. Amounts wider than 6
                                        ' characters are not cut.
                                        s.WriteLine(vSoma_Quantidade.ToString.PadLeft(4, " ") & " " & Mid(vDESCRICAO_ANTES, 1, 24).PadRight(24, " ") & vSoma_Valor.ToString.PadLeft(6, " "))
                                        ' Only printed groups (total above 0) add into
                                        ' vSOMA_TOTAL, so the 'Total dos Produtos' line is the sum
                                        ' of the printed lines.
                                        vSOMA_TOTAL = vSOMA_TOTAL + vSoma_Valor
                                        vSoma_Valor = 0
                                        vSoma_Quantidade = 0
                                        vSoma_Valor = 0
                                        vSoma_Quantidade = 0
                                        vSoma_Valor = 0
                                        vSoma_Quantidade = 0
                                    End If
                                    ' Groups with a total of 0 or less are skipped but still
                                    ' reset, so they never carry into the next product.
                                    vSoma_Valor = 0
                                    vSoma_Quantidade = 0
                                End If
                            Loop
                        End If
                    Else
                        ' Per-family layout. vSOMA_TOTAL is zeroed. For each familia row, the
                        ' comanda_b_temp rows of that family in this caixa are grouped by product
                        ' as in the other branch, then followed by the family's own total.
                        vSOMA_TOTAL = 0
                        TB = New ADODB.Recordset
                        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TB.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TB.RecordCount > 0 Then
                            TB.MoveFirst()
                            Do Until TB.EOF
                                ' A Dim with an initial value runs again on every loop pass, so
                                ' wFamilia_total starts at 0 for each family.
                                Dim wFamilia_total As Double = 0
                                TBPESQ = New ADODB.Recordset
                                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                ' This branch filters by lbl_prox_caixa.Text, while the
                                ' single-list branch filters by vCODIGOCAIXA.
                                TBPESQ.Open("Select * from comanda_b_temp where id_familia = '" & TB.Fields("id_familia").Value & "' and id_caixa = '" & lbl_prox_caixa.Text & "' order by id_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPESQ.RecordCount > 0 Then
                                    TBPESQ.MoveFirst()
                                    ' The family heading prints only when the family has rows in
                                    ' this caixa.
                                    s.WriteLine("Familia: " & TB.Fields("descricao_familia").Value)
                                    vSoma_Quantidade = 0
                                    vSoma_Valor = 0
                                    Do Until TBPESQ.EOF
                                        Dim vPRODUTO_ANTES, vDESCRICAO_ANTES, vPRODUTO_PROX, vDESCRICAO_PROX As String
                                        vPRODUTO_ANTES = TBPESQ.Fields("id_produto").Value
                                        vDESCRICAO_ANTES = TBPESQ.Fields("descricao_produto").Value
                                        vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                                        ' The family total adds every row, including groups left
                                        ' unprinted because their total is 0 or less. It can
                                        ' therefore differ from the sum of the printed lines.
                                        wFamilia_total = wFamilia_total + TBPESQ.Fields("valor_total").Value
                                        vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").Value
                                        TBPESQ.MoveNext()
                                        vPRODUTO_PROX = TBPESQ.Fields("id_produto").Value
                                        If vPRODUTO_ANTES <> vPRODUTO_PROX Or TBPESQ.EOF = True Then
                                            If vSoma_Valor > 0 Then
                                                vSoma_Valor = Format(vSoma_Valor, "##0.00")
                                                s.WriteLine(vSoma_Quantidade.ToString.PadLeft(4, " ") & " " & Mid(vDESCRICAO_ANTES, 1, 24).PadRight(24, " ") & vSoma_Valor.ToString.PadLeft(6, " "))
                                                vSOMA_TOTAL = vSOMA_TOTAL + vSoma_Valor
                                                vSoma_Valor = 0
                                                vSoma_Quantidade = 0
                                            End If
                                            vSoma_Valor = 0
                                            vSoma_Quantidade = 0
                                        End If
                                    Loop
                                End If
                                ' The family total prints as Double.ToString right-aligned in 8,
                                ' without the two-decimal format, so 45.5 appears as '    45,5' or
                                ' '    45.5'.
                                If wFamilia_total > 0 Then
                                    s.WriteLine("")
                                    s.WriteLine("Valor total da familia  R$." & Format(wFamilia_total.ToString.PadLeft(8, " "), ""))
                                    s.WriteLine("")
                                    wFamilia_total = 0
                                    wFamilia_total = 0
                                End If
                                TB.MoveNext()
                            Loop
                        End If
                    End If
                    s.WriteLine()
                    ' The grand total is vSOMA_TOTAL in the two-decimal format, printed after
                    ' whichever product layout ran.
                    s.WriteLine("Total dos Produtos:          " & Format(vSOMA_TOTAL, "##0.00"))
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    ' The deleted-item list appears at the end of the detailed layout under the
                    ' same flag and format as in the summary layout.
                    If vImprimirItensCancelados = "Sim" Then
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            s.WriteLine("******* ITENS EXCLUIDOS *******")
                            s.WriteLine("Comand - Quant - Produto ")
                            Do Until TBPESQ.EOF
                                s.WriteLine(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & " " & TBPESQ.Fields("quantidade").Value.ToString.PadLeft(7, " ") & "   " & TBPESQ.Fields("status").Value & " " & TBPESQ.Fields("descricao_produto").Value)
                                TBPESQ.MoveNext()
                            Loop
                        End If
                    End If
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine()
                    s.WriteLine(Chr(27) + "m", Len(Chr(27) + "m")) 'corta papel
                    s.Close()
                    ' Gerar_Planilha_Text runs only after the report file is closed, and only when
                    ' vGerarExcel is 'Sim'.
                    If vGerarExcel = "Sim" Then
                        Gerar_Planilha_Text()
                    End If
                End If
            Else
                'IMPRESSORA TERMICA
                ImpFechamentoDeCaixa = New System.Drawing.Printing.PrintDocument()
                ' For a non-matrix printer no text file is written. A new PrintDocument is
                ' assigned to ImpFechamentoDeCaixa, and Print raises that document's page events.
                ' The page content therefore comes from the PrintPage handling of
                ' ImpFechamentoDeCaixa, not from this routine.
                ImpFechamentoDeCaixa.Print()
            End If
        Else
            ' With printing off, the form is closed first. Close does not end this procedure,
            ' which goes on to write the report file and show it. An empty item is added to the
            ' report form's list before that form is shown.
            Me.Close()
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
            Dim vArquivoImp
            'EMITE FECHAMENTO DE CAIXA SEM O RESUMO
            vArquivoImp = vPesquisa1 & Format(Now, "ddMMyyyyhhmmss") & "FC.txt"
            ' The name goes into the local vArquivoImp, not vCodigoImpressao. The later printer
            ' copy is limited to matrix printing, so it never picks up this file.
            Dim s As StreamWriter = File.CreateText("c:\MidaLin\Caixa\" & vArquivoImp)
            s.WriteLine("FECHAMENTO DE CAIXA    " & vCODIGOCAIXA)
            s.WriteLine("Data:" & Format(lbl_data.Text, "") & " - " & Format(lbl_hora.Text, ""))

            s.WriteLine("---------------------------------------")
            s.WriteLine("Valor de ABERTURA..........R$" & Format(vVALOR_ABERTURA, "##0.00").PadLeft(9, " "))
            s.WriteLine("---------------------------------------")
            s.WriteLine("FORMA DE PAGAMETO                 VALOR")
            If vMOSTRA_DINHEIRO = "Sim" Then
                s.WriteLine("Valor em Dinheiro..........R$" & Format(VVALOR_DINHEIRO, "##0.00").PadLeft(9, " "))
            End If
            If VMOSTRA_CHEQUE = "Sim" Then
                ' Here the cheque total is labelled Cheque, where the matrix layouts say PIX.
                s.WriteLine("Valor em Cheque............R$" & Format(vVALOR_CHEQUE, "##0.00").PadLeft(9, " "))
            End If
            If VMOSTRA_CARTAO_DEBITO = "Sim" Then
                s.WriteLine("Valor em Cartao Debito.....R$" & Format(vVALOR_CARTAO_DEBITO, "##0.00").PadLeft(9, " "))
            End If
            If VMOSTRA_CARTAO_CREDITO = "Sim" Then
                s.WriteLine("Valor em Cartao Credito....R$" & Format(vVALOR_CARTAO_CREDITO, "##0.00").PadLeft(9, " "))
            End If
            If VMOSTRA_TICKET = "Sim" Then
                s.WriteLine("Valor em Ticket............R$" & Format(vVALOR_TICKET, "##0.00").PadLeft(9, " "))
            End If
            s.WriteLine("Valor em APP Delivery......R$" & Format(vVALOR_APP_DELIVERY, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor em Sangria...........R$" & Format(vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor em Entrada...........R$" & Format(vVALOR_ENTRADA, "##0.00").PadLeft(9, " "))
            If VMOSTRA_FIADO = "Sim" Then
                s.WriteLine("Valor em Fiado.............R$" & Format(vVALOR_FIADO, "##0.00").PadLeft(9, " "))
            End If
            If vCONTA_RESUMIDA = "Nao" Then
                vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
            Else
                vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
            End If
            s.WriteLine()
            s.WriteLine()
            s.WriteLine("Valor Total................R$" & Format(vValor, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor Total + Abertura.....R$" & Format(vValor + vVALOR_ABERTURA, "#0.00").PadLeft(9, " "))
            s.WriteLine("Valor de venda.............R$" & Format(vValor_Faturado, "#0.00").PadLeft(9, " "))
            s.WriteLine()
            s.WriteLine("Desconsiderado valor da abertura.")
            s.WriteLine("Somente valores em recebidos.")

            s.WriteLine("---------------------------------------")
            s.WriteLine("Aber+Dinh+Ent-Sang R$" & Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "##0.00").PadLeft(9, " "))
            s.WriteLine("---------------------------------------")

            s.WriteLine("Outras Informações.")
            ' This layout puts R$ on the entry count line, labels the service fee (vVALOR_GARCOM)
            ' as 'Outras Entradas', and has no people-count line.
            s.WriteLine("Quantidade de recebimentos.R$" & Format(vContagem, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor em Desconto..........R$" & Format(vValor_Desconto, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor de Outras Entradas...R$" & Format(vVALOR_GARCOM, "##0.00").PadLeft(9, " "))
            s.WriteLine("Valor da Entrega...........R$" & Format(vVALOR_ENTREGA, "##0.00").PadLeft(9, " "))

            s.WriteLine("---------------------------------------")
            ' The range counts follow the same rule and labels as in the detailed matrix layout.
            If vImpAcimaDe = "Sim" Then
                'TESTA SE EXISTE DADOS NO CONTADOR NO FECHA_1
                If qMesa1 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 1, "#0.00") & " " & qMesa1)
                End If
                If qMesa2 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 2, "#0.00") & " " & qMesa2)
                End If
                If qMesa3 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 3, "#0.00") & " " & qMesa3)
                End If
                If qMesa4 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 4, "#0.00") & " " & qMesa4)
                End If
                If qMesa5 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 5, "#0.00") & " " & qMesa5)
                End If
                If qMesa6 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 6, "#0.00") & " " & qMesa6)
                End If
                If qMesa7 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 7, "#0.00") & " " & qMesa7)
                End If
                If qMesa8 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 8, "#0.00") & " " & qMesa8)
                End If
                If qMesa9 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 9, "#0.00") & " " & qMesa9)
                End If
                If qMesa10 > 0 Then
                    s.WriteLine("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 10, "#0.00") & " " & qMesa10)
                End If
            End If
            s.WriteLine("---------------------------------------")
            'EMITIR RESUMO DOS GARCONS
            If vImprimirResumoGarcom = "Sim" Then
                s.WriteLine("RESUMO DOS GARCONS")
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do Until TB.EOF
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPESQ.Open("Select * from comanda_b_temp where id_usuario = '" & TB.Fields("id_usuario").Value & "' and id_caixa = '" & lbl_prox_caixa.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        vSoma_Valor = 0
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            Do Until TBPESQ.EOF
                                vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                                TBPESQ.MoveNext()
                            Loop
                            If vSoma_Valor > 0 Then
                                ' Waiter lines here show the id_usuario value, where the matrix
                                ' layout shows the nome column.
                                s.WriteLine("Garcom " & TB.Fields("id_usuario").Value & " vendeu " & Format(vSoma_Valor, "#0.00"))
                            End If
                        End If
                        TB.MoveNext()
                    Loop
                End If
            End If
            s.WriteLine("---------------------------------------")
            s.WriteLine("RESUMO DOS PRODUTOS")
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                s.WriteLine("---------------------------------------")
                s.WriteLine("******* EXISTEM ITENS EXCLUIDOS *******")
                s.WriteLine("---------------------------------------")
            End If
            ' Products are listed by walking the whole produto table and running one
            ' comanda_b_temp query per product in this caixa. Lines therefore follow the produto
            ' table's order, and the description comes from produto.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' With a client-side cursor, ADO builds a static local copy whatever cursor type is
            ' requested, so RecordCount is known here too.
            TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockUnspecified)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vSOMA_TOTAL = 0
                Do Until TB.EOF
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from comanda_b_temp where id_caixa = '" & vCODIGOCAIXA & "' and id_produto = '" & TB.Fields("id_produto").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        vSoma_Valor = 0
                        vSoma_Quantidade = 0
                        Do Until TBPESQ.EOF
                            vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                            vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").Value
                            TBPESQ.MoveNext()
                        Loop
                        ' Products totalling 0 or less print nothing and add nothing to
                        ' vSOMA_TOTAL, which was zeroed before this loop.
                        If vSoma_Valor > 0 Then
                            vSoma_Valor = Format(vSoma_Valor, "##0.00")
                            s.WriteLine(vSoma_Quantidade.ToString.PadLeft(4, " ") & " " & Mid(TB.Fields("descricao").Value, 1, 24).PadRight(24, " ") & vSoma_Valor.ToString.PadLeft(6, " "))
                            vSOMA_TOTAL = vSOMA_TOTAL + vSoma_Valor
                        End If
                    End If
                    TB.MoveNext()
                Loop
            End If
            s.WriteLine()
            s.WriteLine("Total dos Produtos:          " & Format(vSOMA_TOTAL, "##0.00"))
            s.WriteLine()
            s.WriteLine()
            s.WriteLine()
            If vImprimirItensCancelados = "Sim" Then
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    s.WriteLine("******* ITENS EXCLUIDOS *******")
                    s.WriteLine("Comand - Quant - Produto ")
                    Do Until TBPESQ.EOF
                        ' Only this layout adds the cancellation reason. 'Devolução de produto' is
                        ' shortened to '*'; any other reason prints in full.
                        Dim wMotivo As String
                        wMotivo = TBPESQ.Fields("motivo_cancelamento").Value
                        If wMotivo = "Devolução de produto" Then
                            wMotivo = "*"
                        End If
                        s.WriteLine(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & " " & TBPESQ.Fields("quantidade").Value.ToString.PadLeft(7, " ") & "   " & TBPESQ.Fields("status").Value & " " & TBPESQ.Fields("descricao_produto").Value & " " & wMotivo)
                        TBPESQ.MoveNext()
                    Loop
                End If
            End If
            ' In this layout the cut command is written before the three blank lines, while the
            ' matrix layouts write it after them.
            s.WriteLine(Chr(27) + "m", Len(Chr(27) + "m")) 'corta papel
            s.WriteLine()
            s.WriteLine()
            s.WriteLine()
            s.Close()
            ' The file is already closed when Mostrar_Fechamento_Em_Tela runs and the report form
            ' is shown.
            Mostrar_Fechamento_Em_Tela()
            frm_rel_fechamento_caixa.Show()
        End If

        ' The e-mail is sent after the report on every output path, but only when
        ' wEmail_Fechamento_De_Caixa is 'Sim'.
        If wEmail_Fechamento_De_Caixa = "Sim" Then
            Enviar_Email_Proprietario()
        End If
        ' Log takes no arguments, so the four log_ values are filled before it is called. The
        ' movement text carries the id from lbl_prox_caixa.Text.
        Timer1.Enabled = True
        log_data = Now
        log_Usuario = txt_usuario.Text
        log_movimento = "Fechamento do caixa de numero " & lbl_prox_caixa.Text
        log_formulario = Me.Name
        Log()

        ' Re-arms resume-next so that a failing copy, update or delete below does not stop the
        ' cleanup or the final Close.
        On Error Resume Next
        ' Only a matrix closing wrote a file to send; the thermal one and the one on the screen name
        ' none here.
        If vImprimir_Fechamento_Caixa = "Sim" And vTp_Imp_Caixa = "MATRICIAL" Then
            ' For matrix printing, vCodigoImpressao names the file written above. The copy to the
            ' printer path and the caminho_arquivo update run here for both matrix layouts; the
            ' summary layout also ran them once earlier.
            VCaminhoArquivo = "c:\MidaLin\Caixa\" & vCodigoImpressao
            File.Copy("c:\MidaLin\Caixa\" & vCodigoImpressao, cmb_impressora_caixa.Text, True)
            Conexao.Execute("update caixa_af set caminho_arquivo = '" & Replace(VCaminhoArquivo, "\", "\\") & "' where id_caixa = '" & vCODIGOCAIXA & "'")
        End If

        ' The caixa's comanda_b_temp rows are deleted only now, after every report section that
        ' sums them. Moving this delete earlier would empty the waiter and product summaries.
        sql = ("delete From comanda_b_temp where id_caixa = '" & vCODIGOCAIXA & "'")
        Conexao.Execute(sql)
        ' Tables that are not open (mesa_aberta = 'Nao') get numeracao_sequencial set to 'Nao' on
        ' every closing, whatever the output path.
        sql = ("update mesa set numeracao_sequencial = 'Nao' where mesa_aberta = 'Nao'")
        Conexao.Execute(sql)
        ' Closes the cash form last, after logging and cleanup; on the screen path Close was
        ' already called once earlier.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends one positional adVarChar input parameter to cmd. Calls must follow placeholder order
    ''' because ADO binds '?' markers by position.
    ''' </summary>
    Private Sub AdicionarParametroTexto(ByVal cmd As ADODB.Command, ByVal valor As String)
        ' If(valor, "") turns a Nothing string into an empty one, so neither Length nor the bound
        ' value ever sees Nothing.
        Dim texto As String = If(valor, "")
        ' The size is the text length but at least 1, because a variable-length parameter needs a
        ' positive size. An empty string is bound with size 1 and value ''. The parameter name is
        ' empty because binding is positional.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(texto.Length, 1), texto))
    End Sub
End Class
