''' <summary>
''' Lists open payable installments (status 'Aberto') whose due date falls in the chosen range, and
''' lets the user mark them as paid one at a time. Rotina_Pesquisar rebuilds the grid from the
''' contas_pagar table. Clicking a row's cell in the baixa column sets that installment to 'Pago'
''' with the date from dt_data_pagamento, then runs the search again. Each row is identified by the
''' title, installment and supplier ids in its first three cells, so the cell order written by the
''' search must match the order read by the click handler. F4, F5 and Esc repeat the search, clear
''' and exit actions.
''' </summary>
Public Class frm_cad_ct_pagar_baixa_varios_titulos
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the actual row count instead of -1, and
        ' the check below relies on that count.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Both date bounds are inclusive and sent as yyyy-MM-dd text, and only rows with status
        ' 'Aberto' are returned.
        TB.Open("Select * from contas_pagar where data_vencimento >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_vencimento <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            Dim linha As DataGridViewRow
            ' Clearing first stops repeated searches from piling up rows, and the Else branch
            ' clears too, so an empty result leaves no stale rows.
            dbg_cp.Rows.Clear()
            Do While TB.EOF = False
                linha = New DataGridViewRow
                ' CreateCells gives the row one cell per grid column, so the index-based
                ' assignments below line up with the columns; column 7 is sized on load but never
                ' filled here.
                linha.CreateCells(dbg_cp)

                linha.Cells(0).Value = TB.Fields("id_titulo").Value
                linha.Cells(1).Value = TB.Fields("id_parcela").Value
                linha.Cells(2).Value = TB.Fields("id_fornecedor").Value
                linha.Cells(3).Value = TB.Fields("razao_social").Value
                ' The amount becomes text with two decimals, so 1234.5 is shown as 1234.50.
                linha.Cells(4).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                linha.Cells(5).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                linha.Cells(6).Value = TB.Fields("status").Value

                dbg_cp.Rows.Add(linha)
                TB.MoveNext()
            Loop
        Else
            dbg_cp.Rows.Clear()
        End If
        ' The recordset is closed after each search, and every call to this routine opens a new
        ' one.
        TB.Close()
    End Sub

    Private Sub frm_cad_ct_pagar_baixa_varios_titulos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_ct_pagar_baixa_varios_titulos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into Tab so it moves focus to the next field, and Handled stops the
        ' original key from being processed.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_ct_pagar_baixa_varios_titulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With visual styles on, the header colors set below would be ignored.
        dbg_cp.EnableHeadersVisualStyles = False

        dbg_cp.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(6).HeaderCell.Style.ForeColor = Color.White
        dbg_cp.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_cp.Columns(7).HeaderCell.Style.ForeColor = Color.White


        dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_cp.Columns(0).Width = 80
        dbg_cp.Columns(1).Width = 50
        dbg_cp.Columns(2).Width = 60
        dbg_cp.Columns(3).Width = 350
        dbg_cp.Columns(4).Width = 80
        dbg_cp.Columns(5).Width = 140
        dbg_cp.Columns(6).Width = 60
        dbg_cp.Columns(7).Width = 60

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        dt_data_inicial.Focus()
        dbg_cp.Rows.Clear()
    End Sub

    Private Sub dbg_cp_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_cp.CellContentClick
        ' Clicks outside the baixa column, and clicks on the header row (RowIndex -1), do nothing.
        If e.ColumnIndex <> baixa.Index OrElse e.RowIndex < 0 Then Exit Sub

        vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
        vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
        vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value
        ' The '?' placeholders are filled by position, so the parameters below must be appended in
        ' the order title, installment, supplier.
        sql = "update contas_pagar set status = 'Pago', data_pagamento = '" & Format(dt_data_pagamento.Value, "yyyy-MM-dd") & "' where id_titulo = ? and id_parcela = ? and id_fornecedor = ?"

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("id_titulo", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa0))
        cmd.Parameters.Append(cmd.CreateParameter("id_parcela", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa1))
        cmd.Parameters.Append(cmd.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa2))
        cmd.Execute()

        ' Searching again refreshes the grid, and the row just paid drops out because it no longer
        ' has status 'Aberto'.
        Rotina_Pesquisar()

    End Sub
End Class
