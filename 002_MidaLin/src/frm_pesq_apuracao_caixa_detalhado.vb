''' <summary>
''' Shows the detail of one cash register session in a grid, keyed by the numeric id in
''' lbl_id_caixa. On load the form styles the headers, makes the money columns read-only, fills the
''' grid from the caixa table and then colours cells. Filling adds one row per record, then a blank
''' spacer row, then a totals row that shows real sums only when vSolicitar_Valor_Fechamento_Caixa
''' is "Nao" or vCargo_Funcionario is "Gerente". The colouring step reads the cell text the filling
''' step wrote, so it has to run after it. The query goes through the shared recordset TBPESQ on the
''' shared connection Conexao.
''' </summary>
Public Class frm_pesq_apuracao_caixa_detalhado
    ''' <summary>
    ''' Closes the form, which has the same result as pressing Escape.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way the exit button does.
    ''' </summary>
    Private Sub frm_pesq_apuracao_caixa_detalhado_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_apuracao_caixa_detalhado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With header visual styles on, the system theme paints the headers and ignores the
        ' colours set below, so this has to be turned off first.
        dbg_grid_detalhado.EnableHeadersVisualStyles = False
        dbg_grid_detalhado.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(0).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(1).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(3).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(4).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(5).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(6).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(7).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(8).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(8).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(9).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(9).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(10).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(10).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(11).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(11).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(12).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(12).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(13).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(13).HeaderCell.Style.ForeColor = Color.White


        dbg_grid_detalhado.Columns(14).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(14).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(15).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(15).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(16).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(16).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.Columns(17).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_grid_detalhado.Columns(17).HeaderCell.Style.ForeColor = Color.White

        dbg_grid_detalhado.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Starts from an empty grid so the loaded rows, the spacer and the totals row are the only
        ' rows present.
        dbg_grid_detalhado.Rows.Clear()
        Bloqueando_Colunas()
        ' Carregar_Grid_Cores must run after this call, because it reads the cell text written
        ' here.
        Carregar_Grid_Detalhado()
        Carregar_Grid_Cores()

    End Sub
    ''' <summary>
    ''' Marks the fiado cell red on any row where fiado is nonzero and dinheiro is zero. For
    ''' example, dinheiro "0.00" with fiado "25.00" turns red, while dinheiro "10.00" with the same
    ''' fiado does not. The totals row follows the same rule. A hidden totals row holds "0.00"
    ''' everywhere, so it is never marked.
    ''' </summary>
    Private Sub Carregar_Grid_Cores()
        Dim contador As Integer
        For contador = 0 To dbg_grid_detalhado.RowCount - 1
            ' The spacer row holds empty strings that CDbl cannot convert, and this handler lets
            ' the loop carry on past such rows.
            On Error Resume Next
            ' Cells hold formatted strings, so both are converted back to numbers here. And
            ' evaluates both sides on every row.
            If CDbl(dbg_grid_detalhado.Rows(contador).Cells(13).Value) <> 0 And CDbl(dbg_grid_detalhado.Rows(contador).Cells(3).Value) = 0 Then
                dbg_grid_detalhado.Rows(contador).Cells(13).Style.ForeColor = Color.Red
            End If
        Next
    End Sub
    ''' <summary>
    ''' Columns are looked up by their Name and not by position, so renaming a column in the
    ''' designer makes the matching line throw. Columns not named here keep whatever ReadOnly
    ''' setting they already had.
    ''' </summary>
    Private Sub Bloqueando_Colunas()
        ' Mono looks a column up by its name with its letter case (Windows ignores it).
        dbg_grid_detalhado.Columns("Referencia").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorTotal").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorDesconto").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorDinheiro").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorCheque").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorCartaoDebito").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorCartaoCredito").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorTicket").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorSangria").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorEntrada").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorGarcom").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorEntrega").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorFiado").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorTroco").ReadOnly = True
        dbg_grid_detalhado.Columns("ValorAPPD").ReadOnly = True
    End Sub
    ''' <summary>
    ''' Reads every caixa record with the id in lbl_id_caixa, adds one grid row per record and keeps
    ''' a running sum for each money column.
    ''' </summary>
    Private Sub Carregar_Grid_Detalhado()

        ' The sums add the raw field values, not the formatted strings, so Format only changes
        ' what is displayed.
        Dim total_vlr_total As Double = 0
        Dim total_vlr_desconto As Double = 0
        Dim total_vlr_dinheiro As Double = 0
        Dim total_vlr_cheque As Double = 0
        Dim total_vlr_cartao_debito As Double = 0
        Dim total_vlr_cartao_credito As Double = 0
        Dim total_vlr_ticket As Double = 0
        Dim total_vlr_sangria As Double = 0
        Dim total_vlr_entrada As Double = 0
        Dim total_vlr_garcom As Double = 0
        Dim total_vlr_entrega As Double = 0
        Dim total_vlr_fiado As Double = 0
        Dim total_vlr_troco As Double = 0
        Dim total_vlr_APPDelivery As Double = 0

        ' CDbl throws if the label text is not numeric. An id of zero or less skips the query and
        ' leaves the grid empty.
        If CDbl(lbl_id_caixa.Text) > 0 Then
            TBPESQ = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the actual number of records. A
            ' server-side cursor can return -1, which would skip the loop.
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The id is turned into text and quoted, so an id of 15 gives "where id_caixa = '15'".
            TBPESQ.Open("Select * from caixa where id_caixa = '" & CDbl(lbl_id_caixa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Finally closes the recordset even when building a row throws partway through.
            Try
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                While Not TBPESQ.EOF
                    ' CreateCells gives the row one cell per grid column, so each index below has
                    ' to match the designer's column order.
                    Dim row As New DataGridViewRow
                    row.CreateCells(dbg_grid_detalhado)
                    row.Cells(0).Value = TBPESQ.Fields("id_referencia").Value
                    ' "##0.00" always keeps at least one integer digit and two decimals: 1234.5
                    ' becomes "1234.50" and 0.5 becomes "0.50".
                    row.Cells(1).Value = Format(TBPESQ.Fields("valor_total").Value, "##0.00")
                    row.Cells(2).Value = Format(TBPESQ.Fields("valor_desconto").Value, "##0.00")
                    row.Cells(3).Value = Format(TBPESQ.Fields("valor_dinheiro").Value, "##0.00")
                    row.Cells(4).Value = Format(TBPESQ.Fields("valor_cheque").Value, "##0.00")
                    row.Cells(5).Value = Format(TBPESQ.Fields("valor_cartao_debito").Value, "##0.00")
                    row.Cells(6).Value = Format(TBPESQ.Fields("valor_cartao_credito").Value, "##0.00")
                    row.Cells(7).Value = Format(TBPESQ.Fields("valor_ticket").Value, "##0.00")
                    ' App delivery goes into cell 8, ahead of sangria, and the totals row uses the
                    ' same index.
                    row.Cells(8).Value = Format(TBPESQ.Fields("valor_app_delivery").Value, "##0.00")
                    row.Cells(9).Value = Format(TBPESQ.Fields("valor_sangria").Value, "##0.00")
                    row.Cells(10).Value = Format(TBPESQ.Fields("valor_entrada").Value, "##0.00")
                    row.Cells(11).Value = Format(TBPESQ.Fields("valor_garcom").Value, "##0.00")
                    row.Cells(12).Value = Format(TBPESQ.Fields("valor_entrega").Value, "##0.00")
                    row.Cells(13).Value = Format(TBPESQ.Fields("valor_fiado").Value, "##0.00")
                    row.Cells(14).Value = Format(TBPESQ.Fields("valor_troco").Value, "##0.00")
                    ' Takes the 8 characters starting at position 12 of the value's text form. For
                    ' text laid out as "dd/mm/yyyy hh:mm:ss", that is the hh:mm:ss part. A
                    ' different date layout in the text would shift what gets cut out.
                    row.Cells(15).Value = Mid(CStr(TBPESQ.Fields("hora_abertura").Value), 12, 8)
                    ' Closing time is shown exactly as stored, with no cutting like the opening
                    ' time above.
                    row.Cells(16).Value = TBPESQ.Fields("hora_fechamento").Value
                    row.Cells(17).Value = TBPESQ.Fields("observacao").Value
                    dbg_grid_detalhado.Rows.Add(row)

                    total_vlr_total += TBPESQ.Fields("valor_total").Value
                    total_vlr_desconto += TBPESQ.Fields("valor_desconto").Value
                    total_vlr_dinheiro += TBPESQ.Fields("valor_dinheiro").Value
                    total_vlr_cheque += TBPESQ.Fields("valor_cheque").Value
                    total_vlr_cartao_debito += TBPESQ.Fields("valor_cartao_debito").Value
                    total_vlr_cartao_credito += TBPESQ.Fields("valor_cartao_credito").Value
                    total_vlr_ticket += TBPESQ.Fields("valor_ticket").Value
                    total_vlr_sangria += TBPESQ.Fields("valor_sangria").Value
                    total_vlr_entrada += TBPESQ.Fields("valor_entrada").Value
                    total_vlr_garcom += TBPESQ.Fields("valor_garcom").Value
                    total_vlr_entrega += TBPESQ.Fields("valor_entrega").Value
                    total_vlr_fiado += TBPESQ.Fields("valor_fiado").Value
                    total_vlr_troco += TBPESQ.Fields("valor_troco").Value
                    total_vlr_APPDelivery += TBPESQ.Fields("valor_app_delivery").Value

                    ' Without this step EOF would never be reached and the loop would not end.
                    TBPESQ.MoveNext()
                End While
                'Espaco 1 
                Dim row3 As New DataGridViewRow
                ' Blank spacer between the records and the totals row. Cells 15 to 17 are left
                ' unset.
                row3.CreateCells(dbg_grid_detalhado)
                row3.Cells(0).Value = ""
                row3.Cells(1).Value = ""
                row3.Cells(2).Value = ""
                row3.Cells(3).Value = ""
                row3.Cells(4).Value = ""
                row3.Cells(5).Value = ""
                row3.Cells(6).Value = ""
                row3.Cells(7).Value = ""
                row3.Cells(8).Value = ""
                row3.Cells(9).Value = ""
                row3.Cells(10).Value = ""
                row3.Cells(11).Value = ""
                row3.Cells(12).Value = ""
                row3.Cells(13).Value = ""
                row3.Cells(14).Value = ""
                dbg_grid_detalhado.Rows.Add(row3)


                ' Real totals are shown only when closing-value entry is switched off or the
                ' user's role is "Gerente". Otherwise a row of zeros takes their place.
                If vSolicitar_Valor_Fechamento_Caixa = "Nao" Or vCargo_Funcionario = "Gerente" Then
                    Dim row2 As New DataGridViewRow

                    row2.CreateCells(dbg_grid_detalhado)
                    ' "0.00" and "#0.00" give the same text here, for example 0.5 becomes "0.50"
                    ' with either. Cell 0 stays empty, so the Referencia column is blank on this
                    ' row.
                    row2.Cells(1).Value = Format(total_vlr_total, "0.00")
                    row2.Cells(2).Value = Format(total_vlr_desconto, "0.00")
                    row2.Cells(3).Value = Format((total_vlr_dinheiro), "#0.00")
                    row2.Cells(4).Value = Format(total_vlr_cheque, "#0.00")
                    row2.Cells(5).Value = Format(total_vlr_cartao_debito, "#0.00")
                    row2.Cells(6).Value = Format(total_vlr_cartao_credito, "0.00")
                    row2.Cells(7).Value = Format(total_vlr_ticket, "#0.00")
                    row2.Cells(8).Value = Format(total_vlr_APPDelivery, "0.00")
                    row2.Cells(9).Value = Format(total_vlr_sangria, "0.00")
                    row2.Cells(10).Value = Format(total_vlr_entrada, "#0.00")
                    row2.Cells(11).Value = Format(total_vlr_garcom, "#0.00")
                    row2.Cells(12).Value = Format(total_vlr_entrega, "0.00")
                    row2.Cells(13).Value = Format(total_vlr_fiado, "0.00")
                    row2.Cells(14).Value = Format(total_vlr_troco, "#0.00")
                    dbg_grid_detalhado.Rows.Add(row2)
                Else
                    ' Zeros keep the totals row the same shape without revealing the sums. Because
                    ' fiado is "0.00", the red rule never marks this row.
                    Dim row2 As New DataGridViewRow
                    row2.CreateCells(dbg_grid_detalhado)
                    row2.Cells(1).Value = "0.00"
                    row2.Cells(2).Value = "0.00"
                    row2.Cells(3).Value = "0.00"
                    row2.Cells(4).Value = "0.00"
                    row2.Cells(5).Value = "0.00"
                    row2.Cells(6).Value = "0.00"
                    row2.Cells(7).Value = "0.00"
                    row2.Cells(8).Value = "0.00"
                    row2.Cells(9).Value = "0.00"
                    row2.Cells(10).Value = "0.00"
                    row2.Cells(11).Value = "0.00"
                    row2.Cells(12).Value = "0.00"
                    row2.Cells(13).Value = "0.00"
                    row2.Cells(14).Value = "0.00"
                    dbg_grid_detalhado.Rows.Add(row2)
                End If
            End If
            Finally
                ' When the query returns no records, no spacer or totals row is added and the grid
                ' stays empty.
                TBPESQ.Close()
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
