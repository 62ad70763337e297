' Builds the cash-register check screen and starts the closing of a register.
' Rotina_BT_Conferir_Caixa takes the register id from lbl_prox_caixa and reads the opening amount
' from caixa_AF. It then sums the payment columns of every caixa row for that id and writes the
' totals into the labels of frm_pesq_conferir_caixa. The shared recordset TB and the shared
' v-prefixed totals carry data between these steps, so the two queries and the sums must run in
' this order. bt_fechar_caixa_Click asks for confirmation, stops Timer1 and stores the id in
' vCODIGOCAIXA, then either closes the register at once or opens a form to confirm the counted
' value.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs Conexao open. It fills the labels of frm_pesq_conferir_caixa but does not show that
    ''' form itself.
    ''' </summary>
    Sub Rotina_BT_Conferir_Caixa()
        Dim n As Integer
        Dim cmd As ADODB.Command

        ' An empty register id skips both queries with no message, leaving the shared totals and
        ' the labels as they were.
        If Not lbl_prox_caixa.Text = "" Then

            'BUSCA O VALOR DE ABERTURA RELATIVO AO ID MOVIMENTO 
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count, which the checks
            ' below depend on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            cmd = New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from caixa_AF where id_caixa = ?"
            ' The id is bound as a varchar parameter taken from the label text, not concatenated
            ' into the SQL.
            cmd.Parameters.Append(cmd.CreateParameter("id_caixa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, lbl_prox_caixa.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' With no opening row, vVALOR_ABERTURA and the opening label are set to zero.
            vVALOR_ABERTURA = 0
            frm_pesq_conferir_caixa.lbl_valor_abertura.Text = Format(vVALOR_ABERTURA, "##0.00")
            ' Only the first caixa_AF row for the id is read; any further rows do not affect the
            ' opening amount.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vVALOR_ABERTURA = 0
                vVALOR_ABERTURA = TB.Fields("valor_abertura").Value
                frm_pesq_conferir_caixa.lbl_valor_abertura.Text = Format(vVALOR_ABERTURA, "##0.00")
            End If

            ' TB is reused for the second query, so the opening amount must already be copied into
            ' vVALOR_ABERTURA and its label before this point.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            cmd = New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from caixa where id_caixa = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_caixa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, lbl_prox_caixa.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' Every total is reset here so sums from an earlier check do not carry over; n
                ' counts the caixa rows.
                n = 0
                vVALOR_TOTAL = 0
                vValor_Desconto = 0
                VVALOR_DINHEIRO = 0
                vVALOR_CHEQUE = 0
                vVALOR_CARTAO_DEBITO = 0
                vVALOR_CARTAO_CREDITO = 0
                vVALOR_TICKET = 0
                vVALOR_SANGRIA = 0
                vVALOR_ENTRADA = 0
                vVALOR_APP_DELIVERY = 0
                vVALOR_GARCOM = 0
                vVALOR_ENTREGA = 0
                vVALOR_FIADO = 0
                vVALOR_PAGAMENTO_PARCIAL = 0
                vVALOR_TROCO = 0
                vSoma_Qtde_Pessoas_Na_Mesa = 0
                TB.MoveFirst()

                Do While Not TB.EOF
                    ' Once this line runs, a field read that raises an error, such as adding a
                    ' Null column, skips only that addition and the loop continues. This handling
                    ' stays in force for the rest of the procedure.
                    On Error Resume Next
                    vVALOR_ENTRADA = vVALOR_ENTRADA + TB.Fields("valor_entrada").Value
                    vValor_Desconto = vValor_Desconto + TB.Fields("valor_desconto").Value
                    vVALOR_PAGAMENTO_PARCIAL = vVALOR_PAGAMENTO_PARCIAL + TB.Fields("valor_pagamento_parcial").Value
                    VVALOR_DINHEIRO = VVALOR_DINHEIRO + TB.Fields("valor_dinheiro").Value
                    vVALOR_CHEQUE = vVALOR_CHEQUE + TB.Fields("valor_cheque").Value
                    vVALOR_CARTAO_DEBITO = vVALOR_CARTAO_DEBITO + TB.Fields("valor_cartao_debito").Value
                    vVALOR_CARTAO_CREDITO = vVALOR_CARTAO_CREDITO + TB.Fields("valor_cartao_credito").Value
                    vVALOR_SANGRIA = vVALOR_SANGRIA + TB.Fields("valor_sangria").Value
                    vVALOR_FIADO = vVALOR_FIADO + TB.Fields("valor_fiado").Value
                    vVALOR_TICKET = vVALOR_TICKET + TB.Fields("valor_ticket").Value
                    vVALOR_GARCOM = vVALOR_GARCOM + TB.Fields("valor_garcom").Value
                    vVALOR_ENTREGA = vVALOR_ENTREGA + TB.Fields("valor_entrega").Value
                    vVALOR_TROCO = vVALOR_TROCO + TB.Fields("valor_troco").Value
                    vVALOR_APP_DELIVERY = vVALOR_APP_DELIVERY + TB.Fields("valor_app_delivery").Value
                    vSoma_Qtde_Pessoas_Na_Mesa = vSoma_Qtde_Pessoas_Na_Mesa + TB.Fields("qtde_pessoa").Value
                    n = n + 1
                    TB.MoveNext()
                Loop

                ' Change given back is folded into cash; for example, valor_dinheiro 100 plus
                ' valor_troco 10 gives 110.
                VVALOR_DINHEIRO = VVALOR_DINHEIRO + vVALOR_TROCO

                ' Example with cash 110, cheque 20, debit 30, credit 40, ticket 5, entrada 15,
                ' sangria 25 and opening 50. The full branch gives 110+20+30+40+5+15-25 = 195,
                ' without the opening. The summarised branch gives 50+110+20+15-25 = 170, without
                ' cards or ticket.
                If vCONTA_RESUMIDA = "Nao" Then
                    vValor = VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA - vVALOR_SANGRIA
                    frm_pesq_conferir_caixa.lbl_mensagem.Text = "Considerar Dinheiro + Cheque + Cartões + Ticket + Entrada - Sangria"
                Else
                    vValor = vVALOR_ABERTURA + VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_ENTRADA - vVALOR_SANGRIA
                    frm_pesq_conferir_caixa.lbl_mensagem.Text = "Considerar Abertura + Dinheiro + Cheque + Entrada - Sangria"
                End If

                ' When the operator is not asked to type the closing value, the computed totals
                ' are shown; otherwise most amount labels are set to 0,00 instead.
                If vSolicitar_Valor_Fechamento_Caixa = "Nao" Then
                    frm_pesq_conferir_caixa.lbl_valor_dinheiro.Text = Format(VVALOR_DINHEIRO, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_cheque.Text = Format(vVALOR_CHEQUE, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_cartao_debito.Text = Format(vVALOR_CARTAO_DEBITO, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_cartao_credito.Text = Format(vVALOR_CARTAO_CREDITO, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_ticket.Text = Format(vVALOR_TICKET, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_sangria.Text = Format(vVALOR_SANGRIA, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_entrada.Text = Format(vVALOR_ENTRADA, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_total.Text = Format(vValor, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_descontos_concedidos.Text = Format(vValor_Desconto, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_outras_entradas.Text = Format(vVALOR_GARCOM, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_entregas.Text = Format(vVALOR_ENTREGA, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_fiado.Text = Format(vVALOR_FIADO, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_app_delivery.Text = Format(vVALOR_APP_DELIVERY, "#0.00")
                    ' Shows how many caixa rows were summed.
                    frm_pesq_conferir_caixa.lblQuantidadeRecebimento.Text = n
                    ' Unlike vValor, this total adds app delivery and reads the opening amount
                    ' back from the label set earlier. CDbl parses that label with the same
                    ' culture that Format used to write it. With the example values and app
                    ' delivery 0, this gives 195 + 50 = 245.
                    frm_pesq_conferir_caixa.lbl_total_mais_abertura.Text = Format((VVALOR_DINHEIRO + vVALOR_CHEQUE + vVALOR_CARTAO_DEBITO + vVALOR_CARTAO_CREDITO + vVALOR_TICKET + vVALOR_ENTRADA + vVALOR_APP_DELIVERY - vVALOR_SANGRIA + CDbl(frm_pesq_conferir_caixa.lbl_valor_abertura.Text)), "#0.00")
                Else
                    frm_pesq_conferir_caixa.lbl_valor_dinheiro.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_cheque.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_cartao_debito.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_cartao_credito.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_ticket.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_sangria.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_entrada.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_total.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_descontos_concedidos.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_outras_entradas.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_entregas.Text = Format(vVALOR_ENTREGA, "##0.00")
                    frm_pesq_conferir_caixa.lbl_valor_fiado.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_app_delivery.Text = "0,00"
                    frm_pesq_conferir_caixa.lblQuantidadeRecebimento.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_total_mais_abertura.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_abertura.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_app_delivery.Text = "0,00"
                    frm_pesq_conferir_caixa.lbl_valor_aberto.Text = "0,00"
                End If
            Else
                ' Reached when caixa has no row for this id, even if an opening row exists in
                ' caixa_AF.
                MsgBox("Não foi encontrado movimento para este caixa.", vbInformation, "Informação.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the register shown in lbl_prox_caixa after a Yes/No confirmation.
    ''' </summary>
    Private Sub bt_fechar_caixa_Click(sender As Object, e As EventArgs) Handles bt_fechar_caixa.Click
        ' 000000000 in the label marks a register that is not open, and closing it is refused
        ' below.
        If Not lbl_prox_caixa.Text = "000000000" Then
            vPesquisa = MsgBox("Deseja realmente fechar o caixa?", vbQuestion + vbYesNo, "Fecha caixa")
            If vPesquisa = vbNo Then
                Exit Sub
            End If

            ' Timer1 is stopped as soon as the user confirms, before the id check, so it stays off
            ' even when the label is empty.
            Timer1.Enabled = False
            ' Cleared first so that an empty label leaves no earlier id in vCODIGOCAIXA.
            vCODIGOCAIXA = ""

            If Not lbl_prox_caixa.Text = "" Then
                vCODIGOCAIXA = lbl_prox_caixa.Text

                ' Without a requested closing value, the close runs at once. Otherwise
                ' frm_caixa_confirma_valor opens as an MDI child of frm_menu and this handler ends
                ' after showing it.
                If vSolicitar_Valor_Fechamento_Caixa = "Nao" Then
                    Rotina_BT_Fechar_Caixa()
                Else
                    frm_caixa_confirma_valor.MdiParent = frm_menu
                    frm_caixa_confirma_valor.Show()
                End If
            End If
        Else
            MsgBox("Operação não permitida quando o caixa não esta aberto.", vbInformation, "Erro")
            ' Focus returns to the user field after the refusal.
            txt_usuario.Focus()
        End If
    End Sub

End Class
