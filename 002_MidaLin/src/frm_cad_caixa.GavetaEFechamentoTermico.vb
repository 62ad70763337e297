Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Destino das impressões do caixa: a lista de impressoras de c:\MidaLin\caixa.txt, como nas
    ''' outras telas que imprimem texto (frm_pesq_relacao_comandas, frm_pesq_itens_excluidos).
    ''' </summary>
    Private Sub Carregar_Caixa()
        cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")
    End Sub

    ''' <summary>
    ''' F10: abre a gaveta enviando o pulso da gaveta para a porta gravada no cadastro da empresa
    ''' (porta_gaveta), do mesmo jeito que os textos vão para a impressora (um arquivo copiado para
    ''' o destino). Bematech usa ESC v; Epson, Sweda e Daruma usam ESC p.
    ''' </summary>
    Private Sub Abrir_Gaveta()
        ' An empty vPorta_Gaveta means no drawer port is set, so nothing is written or copied.
        If vPorta_Gaveta = "" Then Exit Sub
        Dim vComando As String
        ' The comparison is exact, so any other model value, including an empty one, takes the ESC
        ' p branch.
        If vModelo_Gaveta = "Bematech" Then
            vComando = Chr(27) & "v" & Chr(140)
        Else
            vComando = Chr(27) & "p" & Chr(0) & Chr(25) & Chr(250)
        End If
        ' The same file is overwritten on every call, and the c:\MidaLin\Caixa folder must already
        ' exist because the write below is outside the Try.
        Dim vArquivo As String = "c:\MidaLin\Caixa\gaveta.txt"
        ' Code page 28591 (ISO-8859-1) writes each character below 256 as one byte, so the command
        ' characters above 127 reach the port unchanged instead of becoming multi-byte UTF-8.
        File.WriteAllText(vArquivo, vComando, System.Text.Encoding.GetEncoding(28591))
        Try
            ' Copying the file onto the port path sends its bytes to the device; a failure only
            ' shows a message.
            File.Copy(vArquivo, vPorta_Gaveta, True)
        Catch ex As Exception
            MsgBox("Não foi possível abrir a gaveta na porta " & vPorta_Gaveta & ".", MsgBoxStyle.Information, "Gaveta")
        End Try
    End Sub

    ''' <summary>
    ''' Fechamento de caixa na impressora térmica (tp_imp_caixa diferente de MATRICIAL): as mesmas
    ''' linhas que o ramo MATRICIAL de Rotina_BT_Fechar_Caixa grava no arquivo texto.
    ''' </summary>
    Private Sub ImpFechamentoDeCaixa_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImpFechamentoDeCaixa.PrintPage
        Dim vFonteCabecalho As New Font("Arial", 10, FontStyle.Bold)
        Dim vFonte As New Font("Courier New", 8, FontStyle.Regular)
        Dim vY As Single = 5
        Dim Linha = Sub(vTexto As String)
                        e.Graphics.DrawString(vTexto, vFonte, Brushes.Black, 0, vY)
                        vY += 13
                    End Sub
        ' The amount is right-aligned in 9 characters after the label. For example, 1234.5 becomes
        ' "  1234.50"; longer amounts are not cut.
        Dim Valor = Function(vRotulo As String, vValor As Double) vRotulo & Format(vValor, "##0.00").PadLeft(9, " ")

        e.Graphics.DrawString("FECHAMENTO DE CAIXA    " & vCODIGOCAIXA, vFonteCabecalho, Brushes.Black, 0, vY)
        ' The header font is larger, so it takes 18 units instead of the 13 used by Linha.
        vY += 18
        Linha("Data:" & lbl_data.Text & " - " & lbl_hora.Text)
        Linha("---------------------------------------")
        Linha(Valor("Valor de ABERTURA..........R$", vVALOR_ABERTURA))
        Linha("---------------------------------------")
        Linha("FORMA DE PAGAMETO                 VALOR")
        ' Each payment line needs its flag to be exactly "Sim"; the PIX line prints vVALOR_CHEQUE
        ' under VMOSTRA_CHEQUE, and the delivery, withdrawal and entry lines always print.
        If vMOSTRA_DINHEIRO = "Sim" Then Linha(Valor("Valor em Dinheiro..........R$", VVALOR_DINHEIRO))
        If VMOSTRA_CHEQUE = "Sim" Then Linha(Valor("Valor em PIX...............R$", vVALOR_CHEQUE))
        If VMOSTRA_CARTAO_DEBITO = "Sim" Then Linha(Valor("Valor em Cartao Debito.....R$", vVALOR_CARTAO_DEBITO))
        If VMOSTRA_CARTAO_CREDITO = "Sim" Then Linha(Valor("Valor em Cartao Credito....R$", vVALOR_CARTAO_CREDITO))
        If VMOSTRA_TICKET = "Sim" Then Linha(Valor("Valor em Ticket............R$", vVALOR_TICKET))
        Linha(Valor("Valor em APP Delivery......R$", vVALOR_APP_DELIVERY))
        Linha(Valor("Valor em Retirada..........R$", vVALOR_SANGRIA))
        Linha(Valor("Valor em Entrada...........R$", vVALOR_ENTRADA))
        If VMOSTRA_FIADO = "Sim" Then Linha(Valor("Valor em Fiado.............R$", vVALOR_FIADO))
        Dim vTotal As Double
        ' With "Nao", entries are added and withdrawals subtracted; any other value leaves both
        ' out. For example, cash 100, card 50, entry 20 and withdrawal 30 give 140 with "Nao" and
        ' 150 otherwise. Fiado is never added.
        If vCONTA_RESUMIDA = "Nao" Then
            vTotal = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA
        Else
            vTotal = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_APP_DELIVERY
        End If
        Linha("")
        Linha(Valor("Valor Total................R$", vTotal))
        Linha(Valor("Valor Total + Abertura.....R$", vTotal + vVALOR_ABERTURA))
        Linha("")
        Linha(Valor("Valor de venda.............R$", vValor_Faturado))
        Linha("---------------------------------------")
        ' This line ignores vCONTA_RESUMIDA. For example, opening 50, cash 100, entry 20 and
        ' withdrawal 30 give 140.
        Linha(Valor("Aber+Dinh+Ent-Sang R$", VVALOR_DINHEIRO + vVALOR_ABERTURA + vVALOR_ENTRADA - vVALOR_SANGRIA))
        Linha("---------------------------------------")
        Linha("Outras Informações.")
        ' The count goes through Valor too, so it prints with two decimals.
        Linha(Valor("Quantidade de recebimentos   ", vContagem))
        Linha(Valor("Valor em Desconto..........R$", vValor_Desconto))
        Linha(Valor("Valor de Taxa Servico......R$", vVALOR_GARCOM))
        Linha(Valor("Valor da Entrega...........R$", vVALOR_ENTREGA))
        Linha(Valor("Quantidade Pessoas...........", vSoma_Qtde_Pessoas_Na_Mesa))
        Linha("---------------------------------------")
        If wTaxa_Consumacao_Total > 0 Then
            Linha("******  VALOR PAGO DE CONSUMAÇÃO ******")
            Linha(Valor("Vlr. Total de Consumação...R$", wTaxa_Consumacao_Total))
        End If
        If vImprimirItensCancelados = "Sim" Then
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdExcluidos As New ADODB.Command
            cmdExcluidos.ActiveConnection = Conexao
            cmdExcluidos.CommandText = "Select * from itens_excluidos where id_caixa = ?"
            ' The cash register code is bound as a text parameter of up to 255 characters instead
            ' of being joined into the SQL.
            cmdExcluidos.Parameters.Append(cmdExcluidos.CreateParameter("id_caixa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vCODIGOCAIXA))
            TBPESQ.Open(cmdExcluidos, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The client-side cursor set above makes RecordCount return the real number of rows.
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                Linha("******* ITENS EXCLUIDOS *******")
                Linha("Comand - Quant - Produto ")
                Do Until TBPESQ.EOF
                    ' The reference is zero-padded to 6 and the quantity right-aligned in 7, while
                    ' status and description are appended as they are.
                    Linha(TBPESQ.Fields("id_referencia").Value.ToString.PadLeft(6, "0") & " " & TBPESQ.Fields("quantidade").Value.ToString.PadLeft(7, " ") & "   " & TBPESQ.Fields("status").Value & " " & TBPESQ.Fields("descricao_produto").Value)
                    TBPESQ.MoveNext()
                Loop
            End If
        End If
        ' Everything goes on one page; lines below the printable area are not continued.
        e.HasMorePages = False
    End Sub

End Class
