' Writes a cash-closing report as a semicolon-separated text file, combining totals already held
' in form-level variables with rows read through ADODB. The header, payment lines and computed
' totals come first; then the caixa, usuario, comanda_b_temp and itens_excluidos tables are
' queried in turn for withdrawals, per-user sales, per-product sums and deleted items. Queries
' that take values go through CriarComando, which builds a parameterized command on the shared
' Conexao. The file ends with a printer control sequence and is closed either on success or when
' the error handler runs.
Imports ADODB
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Security.Cryptography
Imports WELDERIO

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form


    '============ PLANILHA NO FORMATO TEXT ================
    Private Sub Gerar_Planilha_Text()

        ' The file name joins the CNPJ, six characters starting at position 4 of the next-register
        ' label (for "ABC123456" that gives "123456"), vPesquisa1 and a timestamp down to the
        ' second, ending in FC.txt.
        vCodigoImpressao1 = vCNPJEmitente & "_" & Mid(lbl_prox_caixa.Text, 4, 6) & vPesquisa1 & Format(Now, "ddMMyyyyhhmmss") & "FC.txt"

        ' CreateText replaces any existing file of that name; the folder must already exist, and a
        ' failure here happens before the error handler below is installed.
        Dim arq As StreamWriter = File.CreateText("C:\MidaLin\Excel\Dropbox\" & vCodigoImpressao1)
        ' From here on, an error jumps to Fechar_Arquivo, which closes the file and rethrows; the
        ' On Error Resume Next further down replaces this handler once that branch runs.
        On Error GoTo Fechar_Arquivo

        arq.WriteLine(vNomeDoRestaurante)
        arq.WriteLine(vEnderecoDoCliente)
        ' Fields are separated by semicolons so each label and value land in separate columns.
        arq.WriteLine(vBairroDoCliente & "-;" & vCidadeDoCliente)
        arq.WriteLine("FECHAMENTO DE CAIXA;" & vCODIGOCAIXA)
        arq.WriteLine("Data:;" & Format(lbl_data.Text, "") & ";" & Format(lbl_hora.Text, ""))
        arq.WriteLine("Valor de ABERTURA R$;" & Format(vVALOR_ABERTURA, "##0.00"))
        arq.WriteLine("FORMA DE PAGAMETO                 VALOR")

        If VMOSTRA_DINHEIRO = "Sim" Then
            arq.WriteLine("Valor em Dinheiro R$;" & Format(VVALOR_DINHEIRO, "##0.00"))
        End If

        If VMOSTRA_CHEQUE = "Sim" Then
            ' The cheque flag and value feed the line labelled PIX.
            arq.WriteLine("Valor em PIX R$;" & Format(vVALOR_CHEQUE, "##0.00"))
        End If

        If VMOSTRA_CARTAO_DEBITO = "Sim" Then
            arq.WriteLine("Valor em Cartao Debito R$;" & Format(vVALOR_CARTAO_DEBITO, "##0.00"))
        End If

        If VMOSTRA_CARTAO_CREDITO = "Sim" Then
            arq.WriteLine("Valor em Cartao Credito R$;" & Format(vVALOR_CARTAO_CREDITO, "##0.00"))
        End If

        If VMOSTRA_TICKET = "Sim" Then
            arq.WriteLine("Valor em Ticket R$;" & Format(vVALOR_TICKET, "##0.00"))
        End If

        ' App delivery, withdrawal (sangria) and entry lines are written whatever the display
        ' flags say.
        arq.WriteLine("Valor em APP Delivery R$;" & Format(vVALOR_APP_DELIVERY, "##0.00"))

        arq.WriteLine("Valor em Sangria R$;" & Format(vVALOR_SANGRIA, "##0.00"))
        arq.WriteLine("Valor em Entrada R$;" & Format(vVALOR_ENTRADA, "##0.00"))

        If VMOSTRA_FIADO = "Sim" Then
            arq.WriteLine("Valor em Fiado R$;" & Format(vVALOR_FIADO, "##0.00"))
        End If


        ' With "Nao", entries are added and withdrawals subtracted; otherwise only payment forms
        ' count. Example: cash 100, card 50, entry 20, withdrawal 30 gives 140 with "Nao" and 150
        ' otherwise. Fiado is left out in both cases.
        If vCONTA_RESUMIDA = "Nao" Then
            vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
        Else
            vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
        End If
        arq.WriteLine()
        arq.WriteLine()

        arq.WriteLine("Valor Total R$;" & Format(vValor, "##0.00"))
        arq.WriteLine("Valor Total + Abertura R$;" & Format(vValor + vVALOR_ABERTURA, "#0.00"))
        ' The billed value adds fiado to the payment forms but ignores entries and withdrawals.
        arq.WriteLine("Valor faturado R$;" & Format(VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY + vVALOR_FIADO, "#0.00"))

        arq.WriteLine()
        arq.WriteLine("Desconsiderado valor da abertura.")
        arq.WriteLine("Somente valores em recebidos.")
        ' Expected cash in the drawer: opening + cash + entries - withdrawals, e.g. 50 + 100 + 20
        ' - 30 = 140.
        arq.WriteLine("Aber+Dinh+Ent-Sang R$;" & Format(VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA, "##0.00"))

        arq.WriteLine("Outras Informações.")
        ' The count is printed with two decimals, like the money values.
        arq.WriteLine("Quantidade de recebimentos;" & Format(vContagem, "##0.00"))

        arq.WriteLine("Valor em Desconto R$;" & Format(vValor_Desconto, "##0.00"))

        arq.WriteLine("Valor de Taxa Servico R$;" & Format(vVALOR_GARCOM, "##0.00"))
        arq.WriteLine("Valor da Entrega R$;" & Format(vVALOR_ENTREGA, "##0.00"))
        arq.WriteLine("Quantidade Pessoas;" & Format(vSoma_Qtde_Pessoas_Na_Mesa, "##0.00"))


        Dim TB_CAIXA As New ADODB.Recordset

        TB_CAIXA = New ADODB.Recordset : TB_CAIXA.CursorLocation = CursorLocationEnum.adUseClient
        ' A client-side cursor is used so RecordCount holds the real row count that the checks
        ' below depend on.
        TB_CAIXA.Open(CriarComando("Select * from caixa where id_caixa = ?", lbl_prox_caixa.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB_CAIXA.RecordCount > 0 Then
            TB_CAIXA.MoveFirst()

            arq.WriteLine("SANGRIAS EFETUADAS")

            While TB_CAIXA.EOF = False
                ' Only rows with a positive withdrawal are listed, each with its note.
                If TB_CAIXA.Fields("valor_sangria").Value > 0 Then
                    arq.WriteLine("Sangria;" & Format(TB_CAIXA.Fields("valor_sangria").Value, "#0.00") & ";" & TB_CAIXA.Fields("observacao").Value)
                End If
                TB_CAIXA.MoveNext()

            End While

        End If

        If vImprimirResumoGarcom = "Sim" Then

            arq.WriteLine("RESUMO DOS GARCONS")

            TB = New ADODB.Recordset : TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Every user is read, and their comanda_b_temp rows for this register are summed one
            ' user at a time.
            TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                While TB.EOF = False
                    TBPESQ = New ADODB.Recordset : TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                    TBPESQ.Open(CriarComando("Select * from comanda_b_temp where id_usuario = ? and id_caixa = ?", TB.Fields("id_usuario").Value, lbl_prox_caixa.Text), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' The sum is reset for each user so one user's sales never carry into the
                    ' next.
                    vSoma_Valor = 0
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()

                        While TBPESQ.EOF = False
                            vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                            TBPESQ.MoveNext()
                        End While

                        If vSoma_Valor > 0 Then
                            arq.WriteLine("Garcom;" & TB.Fields("id_usuario").Value & ";vendeu;" & Format(vSoma_Valor, "#0.00"))
                        End If

                    End If

                    TB.MoveNext()

                End While

            End If

        End If

        ' Pesquisa se existir comandas canceladas
        arq.WriteLine("RESUMO DOS PRODUTOS")
        TBPESQ = New ADODB.Recordset : TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        ' This lookup only adds a warning banner; the full list of deleted items is written later
        ' when vImprimirItensCancelados is "Sim".
        TBPESQ.Open(CriarComando("Select * from itens_excluidos where id_caixa = ?", vCODIGOCAIXA), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            arq.WriteLine("******* EXISTEM ITENS EXCLUIDOS *******")
        End If


        ' If this branch is skipped, the products total written below shows vSOMA_TOTAL as it was
        ' left outside this method.
        If vSepara_Prod_Fam_Fecha_Caixa = "Nao" Then

            ' While this is in effect, a failing statement is skipped and execution continues with
            ' the next one instead of reaching Fechar_Arquivo.
            On Error Resume Next

            vSOMA_TOTAL = 0
            vSoma_Valor = 0
            vSoma_Quantidade = 0
            TBPESQ = New ADODB.Recordset : TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            ' Ordering by id_produto keeps each product's rows adjacent, which the group break
            ' below relies on. Example: A(qty 2, 10), A(1, 5), B(1, 7) writes A with 3 and 15,
            ' then B with 1 and 7, for a total of 22.
            TBPESQ.Open(CriarComando("Select * from comanda_b_temp where id_caixa = ? order by id_produto", vCODIGOCAIXA), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()

                While TBPESQ.EOF = False
                    ' The current row's id and description are saved before MoveNext, because
                    ' afterwards the fields refer to the next row.
                    Dim vid_produto As String = TBPESQ.Fields("id_produto").Value
                    Dim vproduto As String = TBPESQ.Fields("descricao_produto").Value

                    vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").Value
                    vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").Value

                    TBPESQ.MoveNext()

                    Dim vid_produto_1 As String = TBPESQ.Fields("id_produto").Value

                    ' The EOF test closes the last group, which has no following product to differ
                    ' from.
                    If vid_produto <> vid_produto_1 Or TBPESQ.EOF = True Then

                        ' Only groups with a positive sum are written, and the counters are reset
                        ' after every group.
                        If vSoma_Valor > 0 Then
                            ' Formatação com duas casas decimais
                            vSoma_Valor = Format(vSoma_Valor, "##0.00")

                            ' Quantity is written as summed, while the value carries the
                            ' two-decimal formatting.
                            arq.WriteLine("Produto;" & vSoma_Quantidade & ";" & vproduto & ";" & vSoma_Valor.ToString)
                            vSOMA_TOTAL = vSOMA_TOTAL + vSoma_Valor

                            vSoma_Valor = 0
                            vSoma_Quantidade = 0

                            vSoma_Valor = 0
                            vSoma_Quantidade = 0

                            vSoma_Valor = 0
                            vSoma_Quantidade = 0

                        End If

                        vSoma_Valor = 0
                        vSoma_Quantidade = 0

                    End If

                End While

            End If

        End If

        arq.WriteLine()

        arq.WriteLine("Total dos Produtos:;" & Format(vSOMA_TOTAL, "##0.00"))
        arq.WriteLine()
        arq.WriteLine()
        arq.WriteLine()
        arq.WriteLine()
        arq.WriteLine()
        arq.WriteLine()


        ' Pesquisa se existir comandas canceladas
        If vImprimirItensCancelados = "Sim" Then
            TBPESQ = New ADODB.Recordset : TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            TBPESQ.Open(CriarComando("Select * from itens_excluidos where id_caixa = ?", vCODIGOCAIXA), , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()

                arq.WriteLine("******* ITENS EXCLUIDOS *******")

                arq.WriteLine("Comand - Quant - Produto ")

                While TBPESQ.EOF = False
                    ' The reference is left-padded with zeros to six digits, so 42 becomes 000042.
                    arq.WriteLine(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & ";" & TBPESQ.Fields("quantidade").Value & ";" & TBPESQ.Fields("status").Value & ";" & TBPESQ.Fields("descricao_produto").Value)

                    TBPESQ.MoveNext()

                End While

            End If

        End If

        arq.WriteLine()
        arq.WriteLine()
        arq.WriteLine()


        ' Esse comando corta o papel na impressora : 

        'Impressora termica
        Dim corte As String = Chr(27) + Chr(109)

        ' This WriteLine overload treats corte as a format string with no placeholders, so only
        ' the two control characters and a line break are written.
        arq.WriteLine(corte, Len(corte))

        ' Close flushes the buffered text to disk.
        arq.Close()
        ' Exit Sub stops the successful path from falling through into the error handler.
        Exit Sub

Fechar_Arquivo:
        ' The file is closed before the error is rethrown so the handle is not left open.
        arq.Close()
        Throw Err.GetException()

    End Sub

    ''' <summary>
    ''' Each value is bound in order to a ? placeholder as a varchar input parameter; Nothing or
    ''' DBNull becomes an empty string, and the size is at least 1 so an empty value still gets a
    ''' nonzero length. Callers pass the returned command as the recordset source, and the
    ''' connection comes from the command.
    ''' </summary>
    Private Function CriarComando(ByVal sql As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As Object In valores
            Dim texto As String = If(valor Is Nothing OrElse IsDBNull(valor), "", valor.ToString)
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return cmd
    End Function

End Class
