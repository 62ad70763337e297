' Builds and sends one SAT fiscal coupon for the sale currently held on frm_cad_caixa, then
' optionally prints it. The routine reads the company row and reserves the next coupon number. It
' then drives a TelmeTo.TELVARIX_GERAXML object through header, issuer, recipient, one block per
' printable item plus an optional service fee, total, payments and close, which writes an XML file
' into the CaixadeEntrada folder. That file is passed to TelmeTo.SalesDataSender, and only return
' code 06000 leads to Salvar_Cupom_Fiscal and the issued flag. State moves through shared
' variables such as vPasta, vPROX_CUPOM, vAcumuloValorCupom and vCodigoCupom.
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Xml
Imports WELDERIO
Imports System.Data.OleDb

Partial Public Class frm_cad_caixa_cupom_fiscal
    Inherits System.Windows.Forms.Form

    Private Sub IMPRIMIR_SAT()

        'tipo 1 é o sat oficial, o 2 é o emulador
        If frm_cad_caixa.vStatusNFCe = "Produção" Then
            ' A status other than these two leaves vAmbienteSAT as it was, and then neither header
            ' branch below runs.
            vAmbienteSAT = "1"
        ElseIf frm_cad_caixa.vStatusNFCe = "Homologação" Then
            vAmbienteSAT = "2"
        End If
        vARQUIVOCUPOM = ""

        ' Only the first empresa row is used, and MoveFirst expects at least one row to exist.
        TB2 = New ADODB.Recordset
        TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB2.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB2.MoveFirst()

        vPROX_CUPOM = TB2.Fields("prox_cupom").Value
        ' The stored counter is padded to six digits, so 42 becomes "000042" and the file becomes
        ' "000042-CFe.xml".
        vPROX_CUPOM = vPROX_CUPOM.PadLeft(6, "0"c)
        vCodigoCupom = vPROX_CUPOM
        vCPFCupom = txt_cpf.Text

        Dim lcnpj As String
        Dim Ltotalfederal, ltotalestadual As Double

        lcnpj = TB2.Fields("cnpj").Value

        vARQUIVOCUPOM = vPROX_CUPOM & "-CFe.xml"
        ' "000042" + 1 is evaluated numerically as 43, so the table stores 43 unpadded and the
        ' padding is applied again on the next read. The counter advances before emission, so a
        ' failed send still uses up a number.
        sql = "update empresa set prox_cupom = '" & vPROX_CUPOM + 1 & "'"
        Conexao.Execute(sql)

        Dim vCodigoDeAtivacao As String
        Dim objSAT As TelmeTo.TELVARIX_GERAXML

        objSAT = New TelmeTo.TELVARIX_GERAXML


        'PARTE DE CIMA DO CUPOM ===================
        If vAmbienteSAT = "1" Then
            ' For three specific company CNPJs, a different fixed CNPJ goes in the second
            ' argument. Any other company passes its own.
            If lcnpj = "11111111000191" Then
                objSAT.TELVARIX_INICIA_XML("c:\MidaLin\SAT\CaixadeEntrada\" & vPasta, "22222222000191", vAssinaturaDigital, "001", vPROX_CUPOM, "0.07")
            ElseIf lcnpj = "33333333000191" Then
                objSAT.TELVARIX_INICIA_XML("c:\MidaLin\SAT\CaixadeEntrada\" & vPasta, "44444444000191", vAssinaturaDigital, "001", vPROX_CUPOM, "0.07")
            ElseIf lcnpj = "55555555000291" Then
                objSAT.TELVARIX_INICIA_XML("c:\MidaLin\SAT\CaixadeEntrada\" & vPasta, "55555555000191", vAssinaturaDigital, "001", vPROX_CUPOM, "0.07")
            Else
                objSAT.TELVARIX_INICIA_XML("c:\MidaLin\SAT\CaixadeEntrada\" & vPasta, lcnpj, vAssinaturaDigital, "001", vPROX_CUPOM, "0.07")
            End If
            objSAT.TELVARIX_Emitente(TB2.Fields("cnpj").Value, TB2.Fields("razao_social").Value, TB2.Fields("nome_fantasia").Value, TB2.Fields("endereco").Value, TB2.Fields("numero_predio").Value, "", TB2.Fields("bairro").Value, TB2.Fields("cidade").Value, TB2.Fields("cep").Value, TB2.Fields("ie").Value, "", "", "", "N")
        ElseIf vAmbienteSAT = "2" Then
            ' The emulator branch uses fixed identifiers in both the header and the issuer instead
            ' of the company's CNPJ and IE.
            objSAT.TELVARIX_INICIA_XML("c:\MidaLin\SAT\CaixadeEntrada\" & vPasta, "16716114000172", "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT", "001", vPROX_CUPOM, "0.07")
            objSAT.TELVARIX_Emitente("14200166000166", TB2.Fields("razao_social").Value, TB2.Fields("nome_fantasia").Value, TB2.Fields("endereco").Value, TB2.Fields("numero_predio").Value, "", TB2.Fields("bairro").Value, TB2.Fields("cidade").Value, TB2.Fields("cep").Value, "111111111111", "", "", "", "N")
        End If

        ' The CPF is passed exactly as typed and may be empty.
        objSAT.TELVARIX_Destinatario(txt_cpf.Text, " ")

        vContador = 1

        ' Produces the factor of the price that is kept. A subtotal of 100 with a discount of 10
        ' gives (0.1 - 1) * -1 = 0.9.
        vVALOR_DESCONTO = Format((((frm_cad_caixa.txt_valor_desconto.Text / frm_cad_caixa.txt_valor_sub_total.Text) - 1) * -1), "#0.0000000000")
        If vVALOR_DESCONTO = 0 Then
            ' A discount equal to the subtotal gives 0, which is replaced by 1. Items then receive
            ' zero reduction and go out at full price.
            vVALOR_DESCONTO = 1
        End If

        vAcumuloValorCupom = 0

        Dim lValorFederal, lValorEstadual As Double
        Dim vVALOR_REDUCAO_ITEM As Double
        ' Rows with an empty column 1 are skipped. Column 9 supplies the product id for the
        ' lookup.
        For i As Integer = 0 To frm_cad_caixa.dbg_itens.RowCount - 1
            If frm_cad_caixa.dbg_itens.Rows(i).Cells(1).Value <> "" Then

                Dim cmdProduto As New ADODB.Command
                cmdProduto.ActiveConnection = Conexao
                ' Products not flagged imprimir_no_cupom_fiscal = 'Sim' return no row. They are
                ' neither sent nor added to the accumulated total.
                cmdProduto.CommandText = "Select * from produto where id_produto = ? and imprimir_no_cupom_fiscal = '" & "Sim" & "'"
                cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_caixa.dbg_itens.Rows(i).Cells(9).Value & ""))
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPESQ.RecordCount > 0 Then

                    TBPESQ.MoveFirst()
                    vVALOR_APROX_PRODUTO = 0
                    Dim cmdNcm As New ADODB.Command
                    cmdNcm.ActiveConnection = Conexao
                    cmdNcm.CommandText = "Select * from tbl_ncm where ncm = ?"
                    cmdNcm.Parameters.Append(cmdNcm.CreateParameter("ncm", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TBPESQ.Fields("ncm").Value & ""))
                    TBPESQ1 = New ADODB.Recordset
                    TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ1.Open(cmdNcm, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ1.RecordCount > 0 Then
                        TBPESQ1.MoveFirst()

                        ' Estimated state and federal taxes are percentages of column 3, taken
                        ' from the product's NCM row. A product with no NCM row adds nothing.
                        lValorEstadual = CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(3).Value) * (TBPESQ1.Fields("imposto_estadual").Value / 100)
                        lValorFederal = CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(3).Value) * (TBPESQ1.Fields("imposto_federal").Value / 100)
                        ' Format returns text rounded to two decimals, so the running totals are
                        ' rounded after each addition.
                        ltotalestadual = Format(ltotalestadual + lValorEstadual, "#0.00")
                        Ltotalfederal = Format(Ltotalfederal + lValorFederal, "#0.00")

                    End If

                    If (frm_cad_caixa.txt_valor_desconto.Text > 0) = True Then
                        ' The reduction is per unit. A unit price of 20 with factor 0.9 gives 20 *
                        ' (1 - 0.9) = 2.00, so 18 is sent as the price.
                        vVALOR_REDUCAO_ITEM = Format((CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value) * (1 - vVALOR_DESCONTO)), "#0.00")

                        objSAT.TELVARIX_Produto(vContador, frm_cad_caixa.dbg_itens.Rows(i).Cells(9).Value, "", frm_cad_caixa.dbg_itens.Rows(i).Cells(1).Value, TBPESQ.Fields("ncm").Value, TBPESQ.Fields("id_cfop").Value, TBPESQ.Fields("UM").Value, frm_cad_caixa.dbg_itens.Rows(i).Cells(0).Value, (CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value) - vVALOR_REDUCAO_ITEM), TelmeTo.TELVARIX_DIVERSOS.indRegra.Truncamento, "0", "0", "0", "0", "0", "0")

                    Else

                        objSAT.TELVARIX_Produto(vContador, frm_cad_caixa.dbg_itens.Rows(i).Cells(9).Value, "", frm_cad_caixa.dbg_itens.Rows(i).Cells(1).Value, TBPESQ.Fields("ncm").Value, TBPESQ.Fields("id_cfop").Value, TBPESQ.Fields("UM").Value, frm_cad_caixa.dbg_itens.Rows(i).Cells(0).Value, frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value, TelmeTo.TELVARIX_DIVERSOS.indRegra.Truncamento, "0", "0", "0", "0", "0", "0")

                    End If

                    ' Origin and tax situation come from the product row. PIS and COFINS below
                    ' always use code "07" with zero values.
                    objSAT.TELVARIX_Produto_ICMS(TBPESQ.Fields("id_origem_icms").Value, TBPESQ.Fields("id_st").Value, "0", "0")

                    objSAT.TELVARIX_Produto_PIS("07", "0", "0", "0", "0", "0")
                    objSAT.TELVARIX_Produto_COFINS("07", "0", "0", "0", "0", "0")

                    ' Each item's tax group and then the item itself are closed before the next
                    ' TELVARIX_Produto call.
                    objSAT.TELVARIX_Produto_Fecha_imposto()
                    objSAT.TELVARIX_Produto_Fecha()


                    ' Incremented only for items actually sent, so item numbers run 1, 2, 3 with
                    ' no gaps.
                    vContador = vContador + 1


                    If frm_cad_caixa.txt_valor_desconto.Text > 0 Then

                        ' With a discount, the accumulated total is the reduced unit price times
                        ' column 0. A price of 18 and a quantity of 3 adds 54.00. Without a
                        ' discount, column 3 is added as it stands.
                        vAcumuloValorCupom = Format(vAcumuloValorCupom + ((CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value) - vVALOR_REDUCAO_ITEM) * CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(0).Value)), "#0.00")
                    Else
                        vAcumuloValorCupom = Format(vAcumuloValorCupom + CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(3).Value), "#0.00")
                    End If

                End If
            End If
        Next

        If chk_taxa_servico.Checked = True Then
            If frm_cad_caixa.txt_valor_garcom.Text > 0 Then
                Dim lTotalProduto As Double
                lTotalProduto = Format(CDbl(frm_cad_caixa.txt_valor_total.Text), "")
                ' The service fee becomes an extra item with fixed code, NCM, CFOP and unit, and
                ' the waiter amount as its price. It is added only when the box is checked and the
                ' amount is above zero.
                objSAT.TELVARIX_Produto(vContador, "999999", "", "Taxa de servico", "99", "5102", "1", "1", frm_cad_caixa.txt_valor_garcom.Text, TelmeTo.TELVARIX_DIVERSOS.indRegra.Truncamento, "0", "0", "0", "0", "0", "0")
                objSAT.TELVARIX_Produto_ICMS("0", "102", "0", "0")
                objSAT.TELVARIX_Produto_PIS("07", "0", "0", "0", "0", "0")
                objSAT.TELVARIX_Produto_COFINS("07", "0", "0", "0", "0", "0")
                objSAT.TELVARIX_Produto_Fecha_imposto()
                objSAT.TELVARIX_Produto_Fecha()
                ' The fee is added to the same accumulated total that the payment lines use.
                vAcumuloValorCupom = Format(vAcumuloValorCupom + frm_cad_caixa.txt_valor_garcom.Text, "#0.00")
            End If
        End If


        'Rotinas dos totais
        Dim lvTotaLPRODUTOS As Double
        lvTotaLPRODUTOS = Format(ltotalestadual + Ltotalfederal, "#0.00")

        ' The total block is always sent with 0 as its argument.
        objSAT.TELVARIX_Total(0)


        vAcumuloValorCupom = vAcumuloValorCupom

        'rotina de pagamentos
        objSAT.TELVARIX_Pagamento_Abre()
        'dinheiro    
        If frm_cad_caixa.txt_valor_dinheiro.Text <> "0,00" Then
            ' Each payment type whose text differs exactly from "0,00" gets an entry carrying the
            ' whole accumulated total, not that field's own amount.
            objSAT.TELVARIX_Pagamento(TelmeTo.TELVARIX_DIVERSOS.PaymentMethod.Dinheiro, (Format(vAcumuloValorCupom, "#0.00")), "", "0")
        End If
        'cheque
        If frm_cad_caixa.txt_valor_cheque.Text <> "0,00" Then
            objSAT.TELVARIX_Pagamento(TelmeTo.TELVARIX_DIVERSOS.PaymentMethod.Cheque, Format(vAcumuloValorCupom, "#0.00"), "", "0")
        End If

        'cartao de debito
        If frm_cad_caixa.txt_valor_cartao_debito.Text <> "0,00" Then
            objSAT.TELVARIX_Pagamento(TelmeTo.TELVARIX_DIVERSOS.PaymentMethod.CartaoDebito, Format(vAcumuloValorCupom, "#0.00"), "", "0")
        End If

        'cartao de credito
        If frm_cad_caixa.txt_valor_cartao_credito.Text <> "0,00" Then
            objSAT.TELVARIX_Pagamento(TelmeTo.TELVARIX_DIVERSOS.PaymentMethod.CartaoCredito, Format(vAcumuloValorCupom, "#0.00"), "", "0")
        End If

        'ticket
        If frm_cad_caixa.txt_valor_ticket.Text <> "0,00" Then
            objSAT.TELVARIX_Pagamento(TelmeTo.TELVARIX_DIVERSOS.PaymentMethod.ValeRefeicao, Format(vAcumuloValorCupom, "#0.00"), "", "0")
        End If

        ' Payments are opened, listed and closed before FECHA_XML ends the document.
        objSAT.TELVARIX_Pagamento_Fecha()

        'Fim do Cupom
        objSAT.TELVARIX_FECHA_XML()


        ' A value typed in txt_valor_cupom takes precedence. Otherwise the subtotal is used
        ' without the service fee and the total with it.
        If txt_valor_cupom.Text = "" Then
            If chk_taxa_servico.Checked = False Then
                vValorCupom = frm_cad_caixa.txt_valor_sub_total.Text
            Else
                vValorCupom = frm_cad_caixa.txt_valor_total.Text
            End If
        Else
            vValorCupom = txt_valor_cupom.Text
        End If


        Dim vArquivoDeEntrada, vArquivoDeConsulta As String
        Dim vPathAssinaDigital As String
        Dim vResposta As String

        ' Rebuilds the file name from the number and folder given to TELVARIX_INICIA_XML, so both must
        ' stay in step.
        vArquivoDeEntrada = "c:\MidaLin\SAT\CaixadeEntrada\" & vPasta & "\" & vARQUIVOCUPOM

        ' The signed output folder is used both as the send target here and as the folder for the
        ' printed file below.
        vPathAssinaDigital = "c:\MidaLin\SAT\aprovados\" & vPasta & "\"
        vArquivoDeConsulta = "c:\MidaLin\SAT\aprovados\" & vPasta & "\"

        vCodigoDeAtivacao = "CODIGO_DE_ATIVACAO"
        Dim objsat1 As TelmeTo.SalesDataSender
        objsat1 = New TelmeTo.SalesDataSender

        If vAmbienteSAT = "1" Then
            objsat1.EnviarDadosVenda(vCodigoDeAtivacao, vArquivoDeEntrada, vPathAssinaDigital, 0, "", "")
        ElseIf vAmbienteSAT = "2" Then
            objsat1.EnviarDadosVenda(vCodigoDeAtivacao, vArquivoDeEntrada, vPathAssinaDigital, 0, "", "")
        End If


        ' Any other code only shows a message. Nothing is saved, and the sale is not marked as
        ' issued.
        If objsat1.RETORNO.codigoRetorno = "06000" Then
            vResposta = objsat1.RETORNO.chaveConsulta
            ' Replaces the locally numbered vCodigoCupom with six characters starting at position
            ' 35 of the returned key.
            vCodigoCupom = Mid(vResposta, 35, 6)
            vCaminhoCupom = vArquivoDeEntrada
            ' vCaminhoCupom points at the unsigned input file in CaixadeEntrada, not the approved
            ' copy.
            Salvar_Cupom_Fiscal()
            frm_cad_caixa.lbl_cupom_fiscal_emitido.Text = "S"
            If frm_cad_caixa.vFechar_Conta_Emissao_Cupom = "Sim" Then
                frm_cad_caixa.Fechar_Mesa()
            End If
        Else
            ' The code is shown raw, with no translation of its meaning.
            MsgBox("Código de retorno " & objsat1.RETORNO.codigoRetorno, MsgBoxStyle.Information, "Erro na emissão do cupom.")
        End If


        'IMPRIME o cupom

        On Error Resume Next

        ' From here on, errors are ignored. Printing depends only on the checkbox, not on the send
        ' result, and the file name is built from vResposta.
        If chk_imp_cupom_fiscal.Checked = True Then

            Dim impressoahomologada As TELVARIX_IMPRESSAOINSTALADA
            impressoahomologada = New TELVARIX_IMPRESSAOINSTALADA
            impressoahomologada.Impressao(vPathAssinaDigital & vResposta & ".xml", vImpressoraSAT)

        End If

    End Sub

End Class
