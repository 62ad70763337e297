' Handles partial payments on a table at the cashier form, prints the customer bill, credit slips
' and release tickets, and numbers comandas from counters kept in the empresa table. A partial
' payment flows from the button handler into Rotina_BT_Pagamento_Parcial. That routine checks the
' amounts, raises the table's pagamento_parcial, inserts a caixa row and writes a log entry. It
' can also print a receipt, open a receivable and print a credit slip through
' Imprimir_Via_Do_Fiado. Printing writes a raw text file copied to the printer path when
' vMarcaImpressora is "MATRICIAL"; otherwise it picks a 58mm or standard PrintDocument from
' vTamanho_Bobina. The routines share state through class-level variables such as TB, TB2, sql,
' vProx_CTREC and the vNome/vTelefone_Cliente_Fiado pair, and most queries go through Comando_Sql.
Imports ADODB
Imports ADODB.CursorLocationEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports WELDERIO
Imports WELDERIO.WELDERIO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Threading.Thread
Imports System.Security.Permissions
Imports GALNEVO

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the MyConex fields for driver, host, user, password, port and database, then calls
    ''' Conexao_MysqlK after all of them are assigned.
    ''' </summary>
    Private Sub Conectar_ao_Welriza()
        vLocalAcessoK = "portal-remoto.example"
        MyConex.DriverK = "{MySQL ODBC 3.51 Driver}"
        MyConex.NameK = "Conexão com Mysql"

        MyConex.HostK = "www.portal-remoto.example"
        MyConex.UserK = "usuario_banco"
        MyConex.SenhaK = "SENHA_PLACEHOLDER"
        MyConex.PortaK = 3306
        MyConex.BancoK = "welriza_welriza"

        Conexao_MysqlK()


    End Sub

    ''' <summary>
    ''' Nothing happens unless vImprimir_Liberacao_Comanda is "Sim".
    ''' </summary>
    Private Sub Imprimir_Liberacao_Comanda()
        Dim vNr_Imp As Integer = 1
        If vImprimir_Liberacao_Comanda = "Sim" Then
            vContador = 1
            Dim vResposta_Imp As String = InputBox("Digite a quantidade de liberação a ser impressa", "Impressão de liberação")
            ' Input that is not a whole number sets the count to 0, which skips the loop. For
            ' example, "3" prints three tickets, while an empty or cancelled box prints none.
            If Not Integer.TryParse(vResposta_Imp, vNr_Imp) Then vNr_Imp = 0
            ' From here on, any runtime error in this procedure is skipped and execution continues
            ' with the next statement.
            On Error Resume Next
            ' vContador starts at 1 and the loop runs while it is at most vNr_Imp, so the number
            ' of prints equals the number entered.
            Do While Not vContador > vNr_Imp
                If vTamanho_Bobina = "58mm" Then
                    ImpLiberacaoComanda58mm = New System.Drawing.Printing.PrintDocument()
                    ImpLiberacaoComanda58mm.Print()
                    vContador = vContador + 1
                Else
                    ImpLiberacaoComanda = New System.Drawing.Printing.PrintDocument()
                    ImpLiberacaoComanda.Print()
                    vContador = vContador + 1
                End If
            Loop

        End If
    End Sub

    ''' <summary>
    ''' Reads the next comanda number from empresa, shows it zero-padded and stores it in
    ''' vProxima_Comanda, then writes back that number plus one.
    ''' </summary>
    Private Sub Gerar_Numero_Sequencial_Comanda()
        vProxima_Comanda = ""
        TB1 = New ADODB.Recordset
        TB1.CursorLocation = adUseClient
        TB1.Open("Select * from empresa", Conexao, adOpenDynamic, adLockOptimistic)
        If TB1.RecordCount > 0 Then
            TB1.MoveLast()
            txt_id_ncomanda.Text = TB1!proxima_comanda.Value
            ' Pads to nine digits; a stored value of 42 becomes "000000042".
            txt_id_ncomanda.Text = txt_id_ncomanda.Text.PadLeft(9, "0")

        End If
        ' If empresa has no rows, the previous text of txt_id_ncomanda is kept and used here and
        ' in the increment below.
        vProxima_Comanda = txt_id_ncomanda.Text

        ' CInt drops the padding, so "000000042" is written back as 43. The update has no WHERE
        ' clause, so every empresa row receives the value.
        sql = "update empresa set proxima_comanda = '" & CInt(txt_id_ncomanda.Text) + 1 & "'"
        Conexao.Execute(sql)
    End Sub

    ''' <summary>
    ''' Prints the credit ("fiado") slip. Rotina_BT_Pagamento_Parcial calls it after setting
    ''' vProx_CTREC and the client name and phone, and clears them only afterwards, so this call
    ''' must stay before that clearing.
    ''' </summary>
    Public Sub Imprimir_Via_Do_Fiado()
        If vMarcaImpressora = "MATRICIAL" Then
            On Error Resume Next
            vPesquisa = vProx_CTREC
            ' The file is named after the receivable control number, so a later slip with the same
            ' number overwrites it.
            Dim nome_do_arquivo_1 As String = vPesquisa & "FIA.txt"
            Dim arq1 As StreamWriter
            arq1 = File.CreateText("c:\MidaLin\Comandas\" & nome_do_arquivo_1)
            'Tabela da Empresa
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = adUseClient
            TBPESQ.Open("Select * from empresa", Conexao, adOpenDynamic, adLockBatchOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                arq1.WriteLine(TBPESQ!razao_social.Value)
            End If
            TBPESQ.Close()
            'Montando as variaveis do local padrao de impressao do cupom
            arq1.WriteLine("CONTROLE A RECEBER N.: " & vProx_CTREC)
            arq1.WriteLine("Data:" & Strings.Format(lbl_data.Text, "") & " - " & Strings.Format(lbl_hora.Text, ""))
            arq1.WriteLine("------------------------------------------")
            arq1.WriteLine(" Qtde Produto   ")
            For i As Integer = 0 To dbg_itens.RowCount - 1 Step 1
                ' Each grid row gives a quantity from column 0, right-aligned in five characters,
                ' followed by the product from column 1.
                arq1.WriteLine(dbg_itens.Rows(i).Cells(0).Value.ToString.PadLeft(5, CChar(" ")) & " " & dbg_itens.Rows(i).Cells(1).Value)
            Next
            ' The owed amount is the value typed in the "assina" payment field.
            arq1.WriteLine("Declaro dever o valor de R$ " & txt_valor_assina.Text.PadLeft(8, CChar(" ")))
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine("------------------------------------------")
            arq1.WriteLine("Nome:     " & vNome_Cliente_Fiado)
            arq1.WriteLine("Telefone: " & vTelefone_Cliente_Fiado)
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.WriteLine()
            arq1.Close()
            ' Sends the finished text to the printer by copying the file to the path or share name
            ' chosen in cmb_impressora_caixa, overwriting if needed.
            File.Copy("c:\MidaLin\Comandas\" & nome_do_arquivo_1, cmb_impressora_caixa.Text, True)
        Else
            If vTamanho_Bobina = "58mm" Then
                ImpFiado58mm = New System.Drawing.Printing.PrintDocument()
                ImpFiado58mm.Print()
            Else
                ImpFiado = New System.Drawing.Printing.PrintDocument()
                ImpFiado.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the customer bill for the open comanda. On matrix printers it lists the unpaid
    ''' comanda_b_temp items, then totals, discount, partial payment, change and every payment
    ''' method used.
    ''' </summary>
    Private Sub Imprimir_Via_Do_Cliente()
        If vMarcaImpressora = "MATRICIAL" Then
            On Error Resume Next
            TB = New ADODB.Recordset
            TB.CursorLocation = adUseClient
            ' With only txt_comanda filled, items are matched by reference alone; when
            ' txt_comanda1 is also filled, the table number must match too.
            If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
                TB.Open(Comando_Sql("select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_comanda.Text), , adOpenDynamic, adLockOptimistic)
            Else
                If txt_comanda.Text <> "" And txt_comanda1.Text <> "" Then
                    TB.Open(Comando_Sql("select * from comanda_b_temp where id_referencia = ? AND id_mesa = ? and pago = 'Nao'", txt_comanda.Text, txt_comanda1.Text), , adOpenDynamic, adLockOptimistic)
                End If
            End If
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vPesquisa = TB!id_interno.value
                vPesquisa1 = TB!id_referencia.value
                ' The name joins the reference, the current time as ddMMyyyyhhmmss and the
                ' internal id, so repeated prints of the same comanda normally get separate files.
                Dim nome_do_arquivo_1 As String = vPesquisa1 & Strings.Format(Now(), "ddMMyyyyhhmmss") & vPesquisa & "CT.txt"
                Dim arq1 As StreamWriter
                arq1 = File.CreateText("c:\MidaLin\Comandas\" & nome_do_arquivo_1)
                'Tabela da Empresa
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = adUseClient
                TBPESQ.Open("Select * from empresa", Conexao, adOpenDynamic, adLockBatchOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    arq1.WriteLine(TBPESQ!razao_social.Value)
                End If
                TBPESQ.Close()
                'Montando as variaveis do local padrao de impressao do cupom
                arq1.WriteLine("COMANDA MESA/TELEFONE: " & vPesquisa1)
                arq1.WriteLine("Data:" & Strings.Format(lbl_data.Text, "") & " - " & Strings.Format(lbl_hora.Text, ""))
                arq1.WriteLine("------------------------------------------")
                arq1.WriteLine("Qtde Produto              Vlr.Unit.  Total")
                While Not TB.EOF
                    ' Column layout is quantity 4, space 1, description cut and padded to 24, unit
                    ' price 6 and total 7, giving 42 characters when the values fit their widths.
                    arq1.WriteLine(TB!quantidade.value.tostring.PadLeft(4, CChar(" ")) & " " & Mid(TB!descricao_produto.value, 1, 24).padright(24, CChar(" ")) & Strings.Format(TB!valor_unitario.value, "##0.00").PadLeft(6, CChar(" ")) & Strings.Format(TB!valor_total.value, "##0.00").PadLeft(7, CChar(" ")))
                    TB.MoveNext()
                End While
                arq1.WriteLine("------------------------------------------")
                arq1.WriteLine("Subtotal.........................." & txt_valor_sub_total.Text.PadLeft(8, CChar(" ")))
                arq1.WriteLine("Valor Garcom (+).................." & txt_valor_garcom.Text.PadLeft(8, CChar(" ")))
                arq1.WriteLine("Valor Total (=) .................." & txt_valor_total.Text.PadLeft(8, CChar(" ")))
                arq1.WriteLine()
                arq1.WriteLine("Valor Desconto (-)................" & txt_valor_desconto.Text.PadLeft(8, CChar(" ")))
                arq1.WriteLine("Valor Pagamento Parcial (-)......." & txt_valor_pagamento_parcial.Text.PadLeft(8, CChar(" ")))
                ' Amount still owed after discount and earlier partial payments. For example,
                ' 100.00 − 10.00 − 30.00 gives 60.00; the formatted text is converted back to
                ' Double.
                Dim vValorComDesconto As Double = Strings.Format((CDbl(txt_valor_total.Text) - CDbl(txt_valor_desconto.Text) - CDbl(txt_valor_pagamento_parcial.Text)), "##0.00")
                arq1.WriteLine("Valor com desconto (=)............" & Strings.Format(vValorComDesconto, "0.00").ToString.PadLeft(8, CChar(" ")))
                ' The missing-amount field is negative when the customer overpays, so its absolute
                ' value is printed as change; −5.50 prints as "5.5" because ToString applies no
                ' fixed decimals.
                Dim vTroco As Double = Math.Abs(CDbl(txt_valor_falta.Text))
                arq1.WriteLine("Troco............................." & vTroco.ToString.PadLeft(8, CChar(" ")))
                arq1.WriteLine("------------------------------------------")
                arq1.WriteLine()
                ' Each payment line appears only when its field is above zero; the text is
                ' compared numerically.
                If txt_valor_dinheiro.Text > 0 Then
                    arq1.WriteLine("Valor em dinheiro................." & txt_valor_dinheiro.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_cheque.Text > 0 Then
                    arq1.WriteLine("Valor em cheque..................." & txt_valor_cheque.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_cartao_debito.Text > 0 Then
                    arq1.WriteLine("Valor em cartao de debito........." & txt_valor_cartao_debito.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_cartao_credito.Text > 0 Then
                    arq1.WriteLine("Valor em cartao de credito........" & txt_valor_cartao_credito.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_ticket.Text > 0 Then
                    arq1.WriteLine("Valor em ticket..................." & txt_valor_ticket.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_assina.Text > 0 Then
                    arq1.WriteLine("Valor em assina..................." & txt_valor_assina.Text.PadLeft(8, CChar(" ")))
                End If
                If txt_valor_app_delivery.Text > 0 Then
                    arq1.WriteLine("Valor em APP Delivery............." & txt_valor_app_delivery.Text.PadLeft(8, CChar(" ")))
                End If
                ' The blank lines feed paper past the tear bar before the file is copied to the
                ' printer.
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.WriteLine()
                arq1.Close()
                File.Copy("c:\MidaLin\Comandas\" & nome_do_arquivo_1, cmb_impressora_caixa.Text, True)
            End If
        Else
            If vTamanho_Bobina = "58mm" Then
                ImpContaViaCliente58mm = New System.Drawing.Printing.PrintDocument()
                ImpContaViaCliente58mm.Print()
            Else
                ImpContaViaCliente = New System.Drawing.Printing.PrintDocument()
                ImpContaViaCliente.Print()
            End If
        End If
    End Sub

    Private Sub bt_pagamento_parcial_Click(sender As Object, e As EventArgs) Handles bt_pagamento_parcial.Click
        Rotina_BT_Pagamento_Parcial()
        pnl_cartao.Visible = False
    End Sub

    ''' <summary>
    ''' Records a partial payment against the table in txt_comanda. When the field is 0, the routine
    ''' does nothing and shows no message.
    ''' </summary>
    Private Sub Rotina_BT_Pagamento_Parcial()
        If txt_comanda.Text <> 0 Then
            If txt_valor_dinheiro.Text > 0 Or txt_valor_cheque.Text > 0 Or txt_valor_cartao_debito.Text > 0 Or txt_valor_cartao_credito.Text > 0 Or txt_valor_ticket.Text > 0 Or txt_valor_app_delivery.Text > 0 Or txt_valor_assina.Text > 0 Then
                Dim vValor_recebido As Double
                ' Sums all seven payment fields; CDbl raises an error if any of them is empty or
                ' not numeric.
                vValor_recebido = CDbl(txt_valor_dinheiro.Text) + CDbl(txt_valor_cheque.Text) + CDbl(txt_valor_cartao_debito.Text) + CDbl(txt_valor_cartao_credito.Text) + CDbl(txt_valor_ticket.Text) + CDbl(txt_valor_app_delivery.Text) + CDbl(txt_valor_assina.Text)

                ' The received sum may equal but not exceed the bill. With a total of 100, 30 cash
                ' plus 20 debit (50) passes, while 120 is rejected.
                If vValor_recebido <= CDbl(txt_valor_total.Text) Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = adUseClient
                    TB.Open(Comando_Sql("select * from mesa where id_mesa = ?", txt_comanda.Text), , adOpenDynamic, adLockOptimistic)
                    ' An empty result means no mesa row has this id.
                    If TB.RecordCount > 0 Then
                        vValor = CDbl(txt_valor_dinheiro.Text) + CDbl(txt_valor_cheque.Text) + CDbl(txt_valor_cartao_debito.Text) + CDbl(txt_valor_cartao_credito.Text) + CDbl(txt_valor_ticket.Text) + CDbl(txt_valor_app_delivery.Text) + CDbl(txt_valor_assina.Text)
                        sql = "update mesa set pagamento_parcial = pagamento_parcial + ? where id_mesa = ?"
                        ' The Double is turned into text for the parameter, and the comma is
                        ' replaced with a point so a locale using a comma decimal still sends
                        ' "50.5".
                        Comando_Sql(sql, Replace(vValor, ",", "."), txt_comanda.Text).Execute()
                        ' Eight columns are fixed literals, including valor_total '0.00', status
                        ' 'Pago', observacao 'PGTO.PARCIAL' and status_pagamento 'PP'. The
                        ' remaining 19 ? placeholders are filled in argument order.
                        sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado,valor_entrega,valor_pagamento_parcial,retira,turno,id_referencia,chave,valor_app_delivery,status_pagamento) values (?,?, ?, ?,?,'0.00',?, ?,?,?, ?,?,'Pago','0','0','0.00','PGTO.PARCIAL','0.00', ?,?,?,?,?,?,?,?,'PP')"
                        ' Parameters bind by position, so the order matters: txt_valor_assina goes
                        ' into valor_fiado, txt_comanda into id_referencia, and the hour, date and
                        ' user text are joined to form chave.
                        Comando_Sql(sql, lbl_prox_caixa.Text, txt_usuario.Text, vHora_Abertura, lbl_hora.Text, lbl_data.Text, Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_dinheiro.Text, ",", "."), Replace(txt_valor_cheque.Text, ",", "."), Replace(txt_valor_cartao_debito.Text, ",", "."), Replace(txt_valor_cartao_credito.Text, ",", "."), Replace(txt_valor_ticket.Text, ",", "."), Replace(txt_valor_assina.Text, ",", "."), Replace(vVALOR_ENTREGA, ",", "."), Replace(txt_valor_pagamento_parcial.Text, ",", "."), vCLIENTERETIROU, cmb_turno.Text, txt_comanda.Text, lbl_hora.Text & lbl_data.Text & txt_usuario.Text, Replace(txt_valor_app_delivery.Text, ",", ".")).Execute()
                        log_data = Now()
                        log_Usuario = txt_usuario.Text
                        log_movimento = "Feito pagamento parcial de R$ " & Strings.Format(vValor, "#0.00") & " da mesa de nr. " & txt_comanda.Text
                        log_formulario = Me.Name
                        ' Log() is called only after the four log_ fields describe this movement.
                        Log()
                        If vImprimir_Pagamento_Parcial = "Sim" Then
                            If vTamanho_Bobina = "58mm" Then
                                ImpBaixaParcial58mm = New System.Drawing.Printing.PrintDocument()
                                ImpBaixaParcial58mm.Print()
                            Else
                                ImpBaixaParcial = New System.Drawing.Printing.PrintDocument()
                                ImpBaixaParcial.Print()
                            End If
                        End If
                        ' A receivable is created only when part of the payment was put on account
                        ' and a client was chosen for it.
                        If txt_valor_assina.Text > 0 And vPesquisa_Cliente_Fiado <> "" Then
                            'GERAR ID MOVIMENTO SEQUENCIAL - VIA BANCO DE DADOS CONFORME TABELA
                            TB2 = New ADODB.Recordset
                            TB2.CursorLocation = adUseClient
                            TB2.Open("Select * from empresa", Conexao, adOpenDynamic, adLockOptimistic)
                            TB2.MoveFirst()
                            vProx_CTREC = TB2!prox_ctrec.Value
                            ' Pads the control number to nine digits; the next line adds 1 to this
                            ' padded text, so "000000042" is stored back as 43.
                            vProx_CTREC = vProx_CTREC.PadLeft(9, "0")
                            sql = "update empresa set prox_ctrec = '" & vProx_CTREC + 1 & "'"
                            Conexao.Execute(sql)
                            TB2 = New ADODB.Recordset
                            TB2.CursorLocation = adUseClient
                            ' MoveFirst below raises an error if the selected client id is not
                            ' found.
                            TB2.Open(Comando_Sql("Select * from cliente where id_cliente = ?", vPesquisa_Cliente_Fiado), , adOpenDynamic, adLockOptimistic)
                            TB2.MoveFirst()
                            vNome_Cliente_Fiado = TB2!razao_social.Value
                            vTelefone_Cliente_Fiado = TB2!telefone_1.Value
                            ' id_parcela is fixed at '999', interest, fine and discount at '0',
                            ' and status at 'Aberto'.
                            sql = "insert into contas_Receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status) values (?, '999', ?, ?,?,'0','0', '0',?,?, 'Lançado pelo ASSINA do caixa. ',?,'Aberto')"
                            ' The on-account amount fills both valor_principal and valor_total.
                            ' The form date, formatted yyyy-MM-dd, is used as both due date and
                            ' posting date.
                            Comando_Sql(sql, vProx_CTREC, vPesquisa_Cliente_Fiado, vNome_Cliente_Fiado, Replace(txt_valor_assina.Text, ",", "."), Replace(txt_valor_assina.Text, ",", "."), Strings.Format(lbl_data.Value, "yyyy-MM-dd"), Strings.Format(lbl_data.Value, "yyyy-MM-dd")).Execute()
                            'Funcao Imprimir
                            Imprimir_Via_Do_Fiado()
                            ' Clearing the client fields stops the next payment from reusing this
                            ' client without a new selection.
                            vPesquisa_Cliente_Fiado = ""
                            vNome_Cliente_Fiado = ""
                            vTelefone_Cliente_Fiado = ""
                        End If
                        ' Runs after every successful partial payment, whether or not a receivable
                        ' was created.
                        Limpar_Valores_Comanda()
                    Else
                        MsgBox("Mesa não se encontra em aberto.", vbInformation, "Informação.")
                        txt_comanda.Focus()
                    End If
                Else
                    MsgBox("Valor parcial a ser pago, não pode ser maior que o valor total.", vbInformation, "Operação não permitida.")
                End If
            Else
                MsgBox("Informe um valor de rececimento.", vbInformation, "Informação.")
                txt_valor_dinheiro.Focus()
            End If
        End If
    End Sub

    Private Sub bt_juncao_mesa_Click(sender As Object, e As EventArgs) Handles bt_juncao_mesa.Click
        Rotina_BT_Juncao_Mesa()
    End Sub

    Private Sub Rotina_BT_Juncao_Mesa()
        frm_cad_caixa_juncao.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds an ADODB command on Conexao that Execute or Recordset.Open can use directly, which is
    ''' why the Open calls omit the connection argument. Every value is sent as an input adVarChar
    ''' parameter bound to the ? markers in order.
    ''' </summary>
    Private Function Comando_Sql(ByVal vTexto_Sql As String, ByVal ParamArray vValores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vTexto_Sql
        cmd.CommandType = CommandTypeEnum.adCmdText
        For Each vItem As Object In vValores
            ' Convert.ToString turns Nothing into an empty string, and numbers and dates into
            ' their locale text form.
            Dim vTexto_Item As String = Convert.ToString(vItem)
            ' The parameter size is the text length but never less than 1, so an empty string
            ' still gets a valid size.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, vTexto_Item.Length), vTexto_Item))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Delegates to Rotina_BT_Cancelar_Item, in the same way the other buttons delegate to their
    ''' Rotina_ routines.
    ''' </summary>
    Private Sub bt_cancelar_item_Click(sender As Object, e As EventArgs) Handles bt_cancelar_item.Click
        Rotina_BT_Cancelar_Item()
    End Sub
End Class
