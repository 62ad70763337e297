' Cancels the last SAT sale and issues fiscal coupons from the cashier form. Cancelar_Cupom_Fiscal
' cancels the last sale, prints the cancellation XML named by the returned key, and deletes the
' newest cupom_fiscal record. Imprimir_Cupom_Fiscal may add one line for the default fiscal
' product from the typed coupon value. It then checks the fiscal fields of each grid item's
' product and sends the sale to IMPRIMIR_SAT or Imprimir_CF, depending on
' frm_cad_caixa.vImpFiscal. Both methods share the TBPESQ recordset and the Conexao connection,
' and they read and write the controls of frm_cad_caixa.
Imports ADODB

Partial Public Class frm_cad_caixa_cupom_fiscal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The cancellation must finish before RETORNO is read, because its chaveConsulta names the XML
    ''' file that gets printed.
    ''' </summary>
    Private Sub Cancelar_Cupom_Fiscal()

        Dim objIndentificacao As TelmeTo.CancelaUltimaVenda

        objIndentificacao = New TelmeTo.CancelaUltimaVenda()

        ' When vAmbienteSAT is "1", vCNPJEmitente is passed; any other value passes a fixed CNPJ
        ' instead.
        If vAmbienteSAT = "1" Then
            objIndentificacao.CancelarUltimaVenda("CODIGO_ATIVACAO_SAT", vCNPJEmitente, vAssinaturaDigital, "001", txt_cpf.Text, "c:\MidaLin\SAT\Aprovados\" & vPasta, 0)
        Else
            objIndentificacao.CancelarUltimaVenda("CODIGO_ATIVACAO_SAT", "82373077000171", vAssinaturaDigital, "001", txt_cpf.Text, "c:\MidaLin\SAT\Aprovados\" & vPasta, 0)
        End If

        ' The file path is built from this key, so with vPasta "X" and key "K" the printed file is
        ' c:\MidaLin\SAT\Aprovados\X\K_CANCELAMENTO.xml.
        Dim vChaveConsulta As String
        vChaveConsulta = objIndentificacao.RETORNO.chaveConsulta


        Dim objImpressao As WELDERIO.TELVARIX_IMPRESSAOINSTALADA


        objImpressao = New WELDERIO.TELVARIX_IMPRESSAOINSTALADA

        objImpressao.Impressao("c:\MidaLin\SAT\Aprovados\" & vPasta & "\" & vChaveConsulta & "_CANCELAMENTO.xml", vImpressoraSAT)


        ' A client-side cursor makes RecordCount report the real count, and ordering by id_interno
        ' makes MoveLast land on the highest id_interno.
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from cupom_fiscal order by id_interno", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        ' On an empty table nothing is deleted, though the cancellation has already been printed.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveLast()

            Dim vCodigoCupom As String
            vCodigoCupom = TBPESQ.Fields("codigo_cupom").Value

            ' This deletes every row sharing that codigo_cupom, not only the last row.
            sql = "delete from cupom_fiscal where codigo_cupom = ?"
            Dim cmdExcluir As New ADODB.Command
            cmdExcluir.ActiveConnection = Conexao
            cmdExcluir.CommandText = sql
            cmdExcluir.Parameters.Append(cmdExcluir.CreateParameter("codigo_cupom", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, vCodigoCupom))
            cmdExcluir.Execute()

        End If

    End Sub
    Private Sub Imprimir_Cupom_Fiscal()

        ' row stays Nothing unless a line is added here, and the validation below uses it to take
        ' that line back out.
        Dim row As DataGridViewRow = Nothing

        ' A line is added only when a value, a payment form and a default fiscal product are all
        ' present; otherwise the grid is printed as it is.
        If txt_valor_cupom.Text <> "" Then

            If cmb_forma_pagamento_cupom.Text <> "" Then

                If vID_Produto_Fiscal <> "" Then
                    row = New DataGridViewRow
                    row.CreateCells(frm_cad_caixa.dbg_itens)
                    ' Cell 0 gets "1" and cells 2 and 3 both get the typed value; cell 9 holds the
                    ' product id used by the lookup below.
                    row.Cells(0).Value = "1"
                    row.Cells(1).Value = vDescricao_Produto_Fiscal
                    row.Cells(2).Value = txt_valor_cupom.Text
                    row.Cells(3).Value = txt_valor_cupom.Text
                    row.Cells(9).Value = vID_Produto_Fiscal
                    frm_cad_caixa.dbg_itens.Rows.Add(row)
                    ' Only these three payment texts fill a payment field, but any other text
                    ' still sets the subtotal and vValorCupom.
                    If cmb_forma_pagamento_cupom.Text = "Dinheiro" Then
                        frm_cad_caixa.txt_valor_dinheiro.Text = txt_valor_cupom.Text
                    End If
                    If cmb_forma_pagamento_cupom.Text = "Cartão de Débito" Then
                        frm_cad_caixa.txt_valor_cartao_debito.Text = txt_valor_cupom.Text
                    End If
                    If cmb_forma_pagamento_cupom.Text = "Cartão de Crédito" Then
                        frm_cad_caixa.txt_valor_cartao_credito.Text = txt_valor_cupom.Text
                    End If

                    vValorCupom = txt_valor_cupom.Text

                    frm_cad_caixa.txt_valor_sub_total.Text = txt_valor_cupom.Text
                Else
                    MsgBox("Não há produto padrão informado. Informe o produto em EMPRESA --> CAIXA/FISCAL --> PRODUTO PADRÃO FISCAl", MsgBoxStyle.Information, "Erro")
                End If

            End If

        End If



        ' The first missing field among ncm, Um, id_cfop, id_origem_icms and id_st ends the method
        ' before printing. A row whose product is not found passes unchecked.
        For r As Integer = 0 To frm_cad_caixa.dbg_itens.RowCount - 1

            If frm_cad_caixa.dbg_itens.Rows(r).Cells(1).Value <> "" Then

                Dim cmdProduto As New ADODB.Command
                cmdProduto.ActiveConnection = Conexao
                cmdProduto.CommandText = "Select * from produto where id_produto = ?"
                ' Appending "" turns an empty cell into an empty string for the parameter.
                cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value & ""))

                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                TBPESQ.Open(cmdProduto, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()

                    If TBPESQ.Fields("ncm").Value & "" = "" Then
                        MsgBox("Falta o NCM do produto de código " & frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                        TBPESQ.Close()
                        If row IsNot Nothing Then frm_cad_caixa.dbg_itens.Rows.Remove(row)
                        Exit Sub
                    End If
                    If TBPESQ.Fields("Um").Value & "" = "" Then
                        MsgBox("Falta a UM do produto de código " & frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                        TBPESQ.Close()
                        If row IsNot Nothing Then frm_cad_caixa.dbg_itens.Rows.Remove(row)
                        Exit Sub
                    End If
                    If TBPESQ.Fields("id_cfop").Value & "" = "" Then
                        MsgBox("Falta a NATUREZA DE OPERAÇÃO do produto de código " & frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                        TBPESQ.Close()
                        If row IsNot Nothing Then frm_cad_caixa.dbg_itens.Rows.Remove(row)
                        Exit Sub
                    End If
                    If TBPESQ.Fields("id_origem_icms").Value & "" = "" Then
                        MsgBox("Falta a ORIGEM DO ICMS do produto de código " & frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                        TBPESQ.Close()
                        If row IsNot Nothing Then frm_cad_caixa.dbg_itens.Rows.Remove(row)
                        Exit Sub
                    End If
                    If TBPESQ.Fields("id_st").Value & "" = "" Then
                        MsgBox("Falta a SITUAÇÃO TRIBUTÁRIA do produto de código " & frm_cad_caixa.dbg_itens.Rows(r).Cells(9).Value, MsgBoxStyle.Critical, "Erro.")
                        TBPESQ.Close()
                        If row IsNot Nothing Then frm_cad_caixa.dbg_itens.Rows.Remove(row)
                        Exit Sub
                    End If

                End If
                ' TBPESQ is closed after each row because the next row reuses the same variable.
                TBPESQ.Close()

            End If
        Next

        ' If vImpFiscal is neither "SAT" nor "CF", nothing is printed, but the cleanup below still
        ' runs.
        If frm_cad_caixa.vImpFiscal = "SAT" Then
            IMPRIMIR_SAT()
        ElseIf frm_cad_caixa.vImpFiscal = "CF" Then
            Imprimir_CF()

        End If

        ' For comanda "999999999", rows keyed to that number are deleted from three tables, and
        ' the comanda values are cleared.
        If frm_cad_caixa.txt_comanda.Text = "999999999" Then
            Conexao.Execute("delete from comanda_b where id_referencia = '" & frm_cad_caixa.txt_comanda.Text & "'")
            Conexao.Execute("delete from comanda_b_temp where id_referencia = '" & frm_cad_caixa.txt_comanda.Text & "'")
            Conexao.Execute("delete from delivery where telefone = '" & frm_cad_caixa.txt_comanda.Text & "'")
            frm_cad_caixa.Limpar_Valores_Comanda()
        End If

        ' A sale from a typed value also clears the comanda values, so when both conditions hold,
        ' Limpar_Valores_Comanda runs twice.
        If txt_valor_cupom.Text <> "" Then

            If cmb_forma_pagamento_cupom.Text <> "" Then
                frm_cad_caixa.Limpar_Valores_Comanda()

            End If

        End If

        ' The panel is hidden only here, so the early exits during validation leave it visible.
        pnl_cupom_fiscal.Visible = False

    End Sub

    ''' <summary>
    ''' Cupom fiscal na impressora fiscal (ECF), quando a empresa usa "CF" em vez do SAT.
    ''' </summary>
    Private Sub Imprimir_CF()
        ' This does nothing but hand off to imprimir_m266a; the product checks are done beforehand
        ' in Imprimir_Cupom_Fiscal.
        imprimir_m266a()
    End Sub
End Class
