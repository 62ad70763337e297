''' <summary>
''' Searches delivery orders for the company in vCodigoEmpresa between two picked dates and lists
''' them in dbg_pesquisa with channel and payment totals. The search button picks one of two nearly
''' identical routines from the origin combo text. Each routine builds a parameterized ADO command
''' on ConexaoK, fills the grid row by row from the shared recordset TB, sums the amounts and writes
''' them to the labels. The routines differ only in the origem_pedido filter and in how the 94% and
''' 6% figures are shown. Clearing touches only the grid, so label totals remain from the last
''' search.
''' </summary>
Public Class frm_pesq_venda_welriza
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Empty text is refused with a message and no query runs, so the grid and labels keep
        ' their previous content.
        If cmb_origem_venda.Text <> "" Then
            ' The combo starts with the text "komer", which is not one of its items, so both
            ' spellings run the welriza query. Any other non-empty text, whether picked or typed,
            ' runs the link query.
            If cmb_origem_venda.Text = "komer" Or cmb_origem_venda.Text = "welriza" Then
                Rotina_Pesquisar_welriza()
            Else
                Rotina_Pesquisar_link()
            End If
        Else
            MsgBox("Escolha um tipo de consulta.", vbInformation, "Informação.")
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the grid and every total from scratch. The grid is cleared first and the
    ''' accumulators start at zero on each call, so repeated searches never add onto earlier
    ''' results.
    ''' </summary>
    Private Sub Rotina_Pesquisar_welriza()

        dbg_pesquisa.Rows.Clear()

        ' TB is reused between searches, so an open recordset is closed before a new one is
        ' assigned to it.
        If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount hold the real row count. A server cursor can
        ' report -1, which would make the check below skip every row.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Comando As New ADODB.Command
        Comando.ActiveConnection = ConexaoK
        ' Each ? is filled by position from the parameters appended below, in the same order.
        ' Orders whose status_pedido is '1' are left out.
        Comando.CommandText = "Select * from delivery_a where data_emissao >= ? and data_emissao <= ? AND id_restaurante = ? and status_pedido <> '1' and origem_pedido = 'welriza'"
        ' Dates are sent as 10-character text with the year first, so against a text column in the
        ' same layout a string comparison follows date order. Both ends of the range are
        ' inclusive.
        Comando.Parameters.Append(Comando.CreateParameter("data_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy/MM/dd")))
        Comando.Parameters.Append(Comando.CreateParameter("data_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy/MM/dd")))
        Comando.Parameters.Append(Comando.CreateParameter("id_restaurante", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(vCodigoEmpresa)))
        TB.Open(Comando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vSubtotal_pedido_pesq As Double
        Dim vTaxa_entrega_pesq As Double
        Dim vTotal_pedido_pesq As Double
        Dim vTotal_Dinheiro_pesq As Double
        Dim vTotal_Cartao_pesq As Double
        Dim vTotal_Online_pesq As Double
        Dim vTotal_Liq_pesq As Double
        Dim Linha As System.Windows.Forms.DataGridViewRow
        ' With no rows the loop is skipped and every label below shows 0.00.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Linha = New DataGridViewRow()
                Linha.CreateCells(dbg_pesquisa)
                Linha.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                Linha.Cells(1).Value = TB.Fields("nome_cliente").Value
                Linha.Cells(2).Value = Format(TB.Fields("subtotal_pedido").Value, "##0.00")
                Linha.Cells(3).Value = Format(TB.Fields("valor_taxa_entrega").Value, "##0.00")
                Linha.Cells(4).Value = Format(TB.Fields("total_pedido").Value, "##0.00")
                ' Column 5 shows 94% of the subtotal, not of the total, so the delivery fee is
                ' left out. A subtotal of 50.00 shows 47.00.
                Linha.Cells(5).Value = Format((CDbl(TB.Fields("subtotal_pedido").Value) * 0.94), "##0.00")
                Linha.Cells(6).Value = TB.Fields("status_pagamento").Value
                Linha.Cells(7).Value = TB.Fields("chave_unica").Value
                dbg_pesquisa.Rows.Add(Linha)

                vSubtotal_pedido_pesq += TB.Fields("subtotal_pedido").Value
                vTaxa_entrega_pesq += TB.Fields("valor_taxa_entrega").Value
                ' This sums total_pedido and feeds lbl_Total_K. The 94% sum goes
                ' to lbl_Total_Liquido_K.
                vTotal_pedido_pesq += TB.Fields("total_pedido").Value
                vTotal_Liq_pesq += (CDbl(TB.Fields("subtotal_pedido").Value) * 0.94)
                ' Totals are bucketed by payment status: 0 for cash, 1 for card and 2 for online,
                ' matching the labels they feed. Any other status still counts in the subtotal and
                ' total but in no bucket, so the three buckets can add up to less than the total.
                If TB.Fields("status_pagamento").Value = "0" Then
                    vTotal_Dinheiro_pesq += TB.Fields("total_pedido").Value
                Else
                    If TB.Fields("status_pagamento").Value = "1" Then
                        vTotal_Cartao_pesq += TB.Fields("total_pedido").Value
                    Else
                        If TB.Fields("status_pagamento").Value = "2" Then
                            vTotal_Online_pesq += TB.Fields("total_pedido").Value
                        End If
                    End If
                End If
                TB.MoveNext()
            Loop

        End If
        lbl_sub_total_k.Text = Format(vSubtotal_pedido_pesq, "#0.00")
        lbl_taxa_entrega_k.Text = Format(vTaxa_entrega_pesq, "#0.00")
        lbl_Total_K.Text = Format(vTotal_pedido_pesq, "#0.00")
        lbl_Total_Liquido_K.Text = Format(vTotal_Liq_pesq, "#0.00")

        lbl_total_dinheiro.Text = Format(vTotal_Dinheiro_pesq, "#0.00")
        lbl_total_cartao.Text = Format(vTotal_Cartao_pesq, "#0.00")
        lbl_total_online.Text = Format(vTotal_Online_pesq, "#0.00")
        ' The 6% share of the subtotal is the complement of the 94% net figure. A subtotal of
        ' 50.00 gives 3.00 here and 47.00 net, which add back to 50.00.
        lbl_seis_porcento.Text = Format(vSubtotal_pedido_pesq * 0.06, "#0.00")
        TB.Close()
    End Sub
    ''' <summary>
    ''' Follows the same flow as the welriza routine but selects orders whose origem_pedido is
    ''' 'link'. Only the per-row 94% column and the 6% label differ.
    ''' </summary>
    Private Sub Rotina_Pesquisar_link()

        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Comando As New ADODB.Command
        Comando.ActiveConnection = ConexaoK
        Comando.CommandText = "Select * from delivery_a where data_emissao >= ? and data_emissao <= ? AND id_restaurante = ? and status_pedido <> '1' and origem_pedido = 'link'"
        Comando.Parameters.Append(Comando.CreateParameter("data_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy/MM/dd")))
        Comando.Parameters.Append(Comando.CreateParameter("data_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy/MM/dd")))
        Comando.Parameters.Append(Comando.CreateParameter("id_restaurante", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(vCodigoEmpresa)))
        TB.Open(Comando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vSubtotal_pedido_pesq As Double
        Dim vTaxa_entrega_pesq As Double
        Dim vTotal_pedido_pesq As Double
        Dim vTotal_Dinheiro_pesq As Double
        Dim vTotal_Cartao_pesq As Double
        Dim vTotal_Online_pesq As Double
        Dim vTotal_Liq_pesq As Double
        Dim Linha As System.Windows.Forms.DataGridViewRow
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Linha = New DataGridViewRow()
                Linha.CreateCells(dbg_pesquisa)
                Linha.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                Linha.Cells(1).Value = TB.Fields("nome_cliente").Value
                Linha.Cells(2).Value = Format(TB.Fields("subtotal_pedido").Value, "##0.00")
                Linha.Cells(3).Value = Format(TB.Fields("valor_taxa_entrega").Value, "##0.00")
                Linha.Cells(4).Value = Format(TB.Fields("total_pedido").Value, "##0.00")
                ' The per-row net column is fixed text here, while lbl_Total_Liquido_K below still
                ' receives the 94% sum of the subtotals.
                Linha.Cells(5).Value = "0,00"
                Linha.Cells(6).Value = TB.Fields("status_pagamento").Value
                Linha.Cells(7).Value = TB.Fields("chave_unica").Value
                dbg_pesquisa.Rows.Add(Linha)

                vSubtotal_pedido_pesq += TB.Fields("subtotal_pedido").Value
                vTaxa_entrega_pesq += TB.Fields("valor_taxa_entrega").Value
                vTotal_pedido_pesq += TB.Fields("total_pedido").Value
                vTotal_Liq_pesq += (CDbl(TB.Fields("subtotal_pedido").Value) * 0.94)
                If TB.Fields("status_pagamento").Value = "0" Then
                    vTotal_Dinheiro_pesq += TB.Fields("total_pedido").Value
                Else
                    If TB.Fields("status_pagamento").Value = "1" Then
                        vTotal_Cartao_pesq += TB.Fields("total_pedido").Value
                    Else
                        If TB.Fields("status_pagamento").Value = "2" Then
                            vTotal_Online_pesq += TB.Fields("total_pedido").Value
                        End If
                    End If
                End If
                TB.MoveNext()
            Loop

        End If
        lbl_sub_total_k.Text = Format(vSubtotal_pedido_pesq, "#0.00")
        lbl_taxa_entrega_k.Text = Format(vTaxa_entrega_pesq, "#0.00")
        lbl_Total_K.Text = Format(vTotal_pedido_pesq, "#0.00")
        lbl_Total_Liquido_K.Text = Format(vTotal_Liq_pesq, "#0.00")

        lbl_total_dinheiro.Text = Format(vTotal_Dinheiro_pesq, "#0.00")
        lbl_total_cartao.Text = Format(vTotal_Cartao_pesq, "#0.00")
        lbl_total_online.Text = Format(vTotal_Online_pesq, "#0.00")
        ' The 6% share is shown only for the welriza channel. Here it is always 0,00.
        lbl_seis_porcento.Text = "0,00"
        TB.Close()
    End Sub

    Private Sub frm_pesq_venda_welriza_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' Only the grid rows are removed. The total labels keep the figures from the last search.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        dbg_pesquisa.Rows.Clear()

    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
