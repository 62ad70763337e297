' Fills the ListView lst_fechamento_caixa on frm_rel_fechamento_caixa with the cash-register
' closing report as label rows with an optional value column. It reads totals, counts and
' "Sim"/"Nao" flags that must already be set in shared variables before the call. It runs ADO
' queries on the shared Conexao for the per-user and per-product sums and for deleted items. The
' shared recordset variables TB and TBPESQ are reused throughout, so each nested query reopens
' TBPESQ for every outer row. Row order is fixed: header, payment methods, totals, other
' information, table tiers, users, products, deleted items.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports Spire.Pdf

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every Items(vCont) call must address the row just added, so vCont is incremented exactly
    ''' once per added row, including blank and label-only rows; missing or extra increments attach
    ''' values to the wrong row.
    ''' </summary>
    Private Sub Mostrar_Fechamento_Em_Tela()
        Dim vCont As Integer
        ' The counter starts at 1, so Items(vCont) reaches the newly added row only if the list
        ' already holds one row at index 0 when this runs.
        vCont = 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("FECHAMENTO DE CAIXA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(vCODIGOCAIXA)

        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("DATA DE FECHAMENTO")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Now)

        vCont += 1
        ' Two blank rows separate the header from the values; each still advances vCont.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add("")

        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add("")

        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR DE ABERTURA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_ABERTURA, "Currency"))

        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("FORMA DE PAGAMENTO")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add("")

        ' From here vCont is advanced inside each If, so a payment method whose flag is not "Sim"
        ' adds no row and shifts no later index.
        vCont += 1
        If vMOSTRA_DINHEIRO = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM DINHEIRO")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(VVALOR_DINHEIRO, "Currency"))
            vCont += 1
        End If

        If VMOSTRA_CHEQUE = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM CHEQUE")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_CHEQUE, "Currency"))
            vCont += 1
        End If

        If VMOSTRA_CARTAO_DEBITO = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("CARTÃO DE DÉBITO")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_CARTAO_DEBITO, "Currency"))
            vCont += 1
        End If

        If VMOSTRA_CARTAO_CREDITO = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("CARTÃO DE CRÉDITO")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_CARTAO_CREDITO, "Currency"))
            vCont += 1
        End If

        If VMOSTRA_TICKET = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM TICKET")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_TICKET, "Currency"))
            vCont += 1
        End If

        ' Delivery app, withdrawal and entry rows are added unconditionally, unlike the
        ' flag-controlled payment rows above.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM APP DELIVERY")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_APP_DELIVERY, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM SANGRIA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_SANGRIA, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM ENTRADA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_ENTRADA, "Currency"))
        vCont += 1

        ' Credit sale (fiado) is only displayed; neither formula for vValor below includes it.
        If VMOSTRA_FIADO = "Sim" Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM FIADO")
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_FIADO, "Currency"))
            vCont += 1
        End If

        ' se for conta resumida nao preciso pegar o dinheiro do sistema 
        If vCONTA_RESUMIDA = "Nao" Then
            ' Example: dinheiro 100, cartão de débito 50, entrada 20, sangria 30 and the rest zero
            ' give 100+50+20-30 = 140 here, but 150 in the Else branch, which leaves out entrada
            ' and sangria.
            vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
        Else
            vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY  ' sem sangria e entrada
        End If
        ' These two blank rows are added before the total, so vCont has to be advanced for each of
        ' them to keep the value on the "VALOR TOTAL" row.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        'nao colocar outros dados sem informcoes aqui
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR TOTAL")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vValor, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        ' Adds the opening amount to the total computed above. With vValor 140 and abertura 50
        ' this shows 190.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR TOTAL + ABERTURA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vValor + vVALOR_ABERTURA, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        ' These rows are label-only text with no value column, but they still occupy indices and
        ' must advance vCont.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Desconsiderado valor da abertura.")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Somente valores em recebidos.")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Aber+Dinh+Ent-Sang ")
        ' Uses only cash, opening, entry and withdrawal, regardless of vCONTA_RESUMIDA. Example:
        ' abertura 50, dinheiro 100, entrada 20, sangria 30 gives 140.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("OUTRAS INFORMAÇÕES ")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("QUANTIDADE DE RECEBIMENTO ")
        ' vContagem is written as is, with no currency formatting, since it is a count.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(vContagem)
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR EM DESCONTO ")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vValor_Desconto, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR DE OUTRAS ENTRADAS")
        ' The "other entries" row shows vVALOR_GARCOM.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_GARCOM, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("VALOR DE ENTREGA")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vVALOR_ENTREGA, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        'MESAS 

        If vImpAcimaDe = "Sim" Then
            ' Each tier threshold is vMesaAcimaDe times the tier number. With vMesaAcimaDe 50,
            ' tier 3 reads "Qtde. Mesa acima de 150.00" followed by qMesa3. Tiers with a zero
            ' count add no row, and these rows carry no value column.
            If qMesa1 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 1, "#0.00") & " " & qMesa1) : vCont += 1
            If qMesa2 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 2, "#0.00") & " " & qMesa2) : vCont += 1
            If qMesa3 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 3, "#0.00") & " " & qMesa3) : vCont += 1
            If qMesa4 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 4, "#0.00") & " " & qMesa4) : vCont += 1
            If qMesa5 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 5, "#0.00") & " " & qMesa5) : vCont += 1
            If qMesa6 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 6, "#0.00") & " " & qMesa6) : vCont += 1
            If qMesa7 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 7, "#0.00") & " " & qMesa7) : vCont += 1
            If qMesa8 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 8, "#0.00") & " " & qMesa8) : vCont += 1
            If qMesa9 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 9, "#0.00") & " " & qMesa9) : vCont += 1
            If qMesa10 > 0 Then frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Qtde. Mesa acima de " & Format(vMesaAcimaDe * 10, "#0.00") & " " & qMesa10) : vCont += 1
        End If
        'FIM MESAS 
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1
        ' Sums valor_total from comanda_b_temp per user and lists only users whose sum is above
        ' zero.
        If vImprimirResumoGarcom = "Sim" Then
            ' garcom
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("RESUMO DOS GARCONS")
            vCont += 1
            TB = New ADODB.Recordset
            ' A client-side cursor is used so that RecordCount reports the real row count checked
            ' below.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While Not TB.EOF
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' This filter takes the caixa number from lbl_prox_caixa.Text, whereas the
                    ' product and deleted-item queries use vCODIGOCAIXA. The two sections agree
                    ' only when both hold the same caixa. Values are concatenated into the SQL
                    ' text and quoted as strings.
                    TBPESQ.Open("Select * from comanda_b_temp where id_usuario = '" & TB.Fields("id_usuario").Value & "' and id_caixa = '" & lbl_prox_caixa.Text & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' vSoma_Valor is reset per user so sums do not carry over between users.
                    vSoma_Valor = 0
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        Do While Not TBPESQ.EOF
                            vSoma_Valor += TBPESQ.Fields("valor_total").Value
                            TBPESQ.MoveNext()
                        Loop

                        If vSoma_Valor > 0 Then
                            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Garcom " & TB.Fields("id_usuario").Value & " vendeu ")
                            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vSoma_Valor, "Currency"))
                            vCont += 1

                        End If

                    End If
                    ' TBPESQ is closed on every iteration before being reassigned for the next
                    ' user.
                    TBPESQ.Close()
                    TB.MoveNext()
                Loop

            End If

            ' fim garcom
        End If

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("RESUMO DOS PRODUTOS")
        vCont += 1
        ' item cancelado
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' This first query only decides whether to show a warning banner; the detailed list of
        ' deleted items comes later, and only when vImprimirItensCancelados is "Sim".
        TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
            vCont += 1
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("******* EXISTEM ITENS EXCLUIDOS *******")
            vCont += 1
            frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
            vCont += 1
        End If
        TBPESQ.Close()


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Every product is checked one by one with a separate query against comanda_b_temp, so the
        ' number of queries grows with the size of the produto table.
        TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockUnspecified)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' vSOMA_TOTAL is reset before the loop so "TOTAL DOS PRODUTOS" covers only this
            ' report. It stays at its previous value if produto returns no rows.
            vSOMA_TOTAL = 0

            Do While Not TB.EOF
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from comanda_b_temp where id_caixa = '" & vCODIGOCAIXA & "' and id_produto = '" & TB.Fields("id_produto").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then

                    TBPESQ.MoveFirst()
                    ' Sums are reset only when the product has rows; products with none add
                    ' nothing and skip the row.
                    vSoma_Valor = 0
                    vSoma_Quantidade = 0
                    Do While Not TBPESQ.EOF
                        vSoma_Valor += TBPESQ.Fields("valor_total").Value
                        vSoma_Quantidade += TBPESQ.Fields("quantidade").Value
                        TBPESQ.MoveNext()
                    Loop

                    If vSoma_Valor > 0 Then
                        ' The sum is rounded to two decimals through a formatted string before
                        ' display and accumulation. For example, 12.3456 becomes 12.35, so the
                        ' products total adds rounded values.
                        vSoma_Valor = Format(vSoma_Valor, "##0.00")

                        ' Quantity is left-padded with spaces to four characters and the
                        ' description cut to its first 24 characters. For example, quantity 3 and
                        ' a longer description produce "   3 " plus 24 characters.
                        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add(vSoma_Quantidade.ToString.PadLeft(4, " ") & " " & Mid(TB.Fields("descricao").Value, 1, 24))
                        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vSoma_Valor, "Currency"))
                        vCont += 1
                        ' Only products with a positive sum contribute to vSOMA_TOTAL.
                        vSOMA_TOTAL += vSoma_Valor
                    End If

                End If
                TBPESQ.Close()
                TB.MoveNext()
            Loop

        End If

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1
        ' The products total is computed from comanda_b_temp rows and is independent of vValor
        ' above.
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("TOTAL DOS PRODUTOS")
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(Format(vSOMA_TOTAL, "Currency"))
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1
        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("")
        vCont += 1

        ' Lists each deleted item for this caixa with its reference, status and description in the
        ' label and its quantity in the value column.
        If vImprimirItensCancelados = "Sim" Then
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from itens_excluidos where id_caixa = '" & vCODIGOCAIXA & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("******* ITENS EXCLUIDOS *******")
                vCont += 1
                ' A header row for the deleted-item lines; it has no value column but still
                ' advances vCont.
                frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add("Comand - Quant - Produto ")
                vCont += 1
                Do While Not TBPESQ.EOF
                    ' The reference is zero-padded to six digits, so 42 becomes "000042".
                    frm_rel_fechamento_caixa.lst_fechamento_caixa.Items.Add(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & "   " & TBPESQ.Fields("status").Value & " " & TBPESQ.Fields("descricao_produto").Value)
                    frm_rel_fechamento_caixa.lst_fechamento_caixa.Items(vCont).SubItems.Add(TBPESQ.Fields("quantidade").Value)
                    vCont += 1
                    TBPESQ.MoveNext()
                Loop

            End If

        End If


    End Sub
    

End Class
