''' <summary>
''' Compares sales totals for two date ranges. Each range is walked one day at a time. Each day's
''' rows from caixa_af are summed into one grid line, and the day sums are added into the range
''' total shown in a text box. Rotina_Gerar runs both passes the same way, then works out the
''' percentage change of the second total over the first. F4 or the search button runs it, F5 clears
''' both grids, Escape closes the form and Enter moves focus like Tab.
''' </summary>
Public Class frm_pesq_compara_periodo
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub frm_pesq_compara_periodo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_compara_periodo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key as handled stops the Enter character from reaching the control, and
            ' the Tab sent next moves focus to the following control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_pesq_compara_periodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Custom header colours only take effect once visual styles are off for headers. The same
        ' styling is then repeated for the second grid.
        dbg_p1.EnableHeadersVisualStyles = False
        dbg_p1.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_p1.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_p1.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_p1.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_p1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_p2.EnableHeadersVisualStyles = False
        dbg_p2.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_p2.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_p2.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_p2.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_p2.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub
    Private Sub Rotina_Limpar()
        ' Only the grids are emptied here. The total text boxes and the percentage label keep
        ' their last values.
        dbg_p1.Rows.Clear()
        dbg_p2.Rows.Clear()
        dt_data_inicial_p1.Focus()
    End Sub
    Private Sub Rotina_Gerar()
        'dt_data_inicial_P1
        dbg_p1.Rows.Clear()
        ' The two passes share this total, so each pass must reset it before its loop.
        vSOMA_TOTAL = 0

        ' The loop uses the start-date picker itself as its day counter. The chosen start is saved
        ' here so it can be put back after the loop.
        vData_Agora = Format$(dt_data_inicial_p1.Value, "dd/MM/yyyy")
        ' Both ends are inclusive (their dates are compared, not the pickers' times); if the start
        ' is after the end, the loop never runs and the total stays 0.
        While dt_data_inicial_p1.Value.Date <= dt_data_final_p1.Value.Date
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The day is matched as yyyy/MM/dd text. The client-side cursor gives a RecordCount
            ' that the next line can test.
            TB.Open("Select * from caixa_af where data_abertura = '" & Format$(dt_data_inicial_p1.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A day with no rows gets no grid line, so the grid lists only days that have records.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vValor = 0
                vValor_Custo = 0
                While Not TB.EOF
                    ' Each row is checked again against the same date text. A row whose stored
                    ' value does not equal that text adds nothing.
                    If TB.Fields("data_abertura").Value = Format$(dt_data_inicial_p1.Value, "yyyy/MM/dd") Then
                        vValor = vValor + TB.Fields("valor_total").Value
                    End If
                    TB.MoveNext()
                End While
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_p1)
                linha.Cells(0).Value = Format$(dt_data_inicial_p1.Value, "dd/MM/yyyy")
                linha.Cells(1).Value = Format$(vValor, "##0.00")
                ' Writing to cell index 3 means the grid must have at least four columns.
                linha.Cells(3).Value = "0"
                dbg_p1.Rows.Add(linha)
                vSOMA_TOTAL = vSOMA_TOTAL + vValor
            End If
            TB.Close()
            ' Stepping one day at a time from 01/03 to 03/03 runs three queries.
            dt_data_inicial_p1.Value = dt_data_inicial_p1.Value.AddDays(1)
        End While
        ' Puts the saved start date back, so the picker shows the user's choice again rather than
        ' the day after the end.
        dt_data_inicial_p1.Value = vData_Agora
        txt_total_p1.Text = Format$(vSOMA_TOTAL, "##0.00")

        'dt_data_inicial_p2
        dbg_p2.Rows.Clear()
        vSOMA_TOTAL = 0
        vData_Agora = Format$(dt_data_inicial_p2.Value, "dd/MM/yyyy")
        ' This second pass mirrors the first, using the second range's pickers, grid and text box.
        While dt_data_inicial_p2.Value.Date <= dt_data_final_p2.Value.Date
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from caixa_af where data_abertura = '" & Format$(dt_data_inicial_p2.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                vValor = 0
                vValor_Custo = 0
                While Not TB.EOF
                    If TB.Fields("data_abertura").Value = Format$(dt_data_inicial_p2.Value, "yyyy/MM/dd") Then
                        vValor = vValor + TB.Fields("valor_total").Value
                    End If
                    TB.MoveNext()
                End While
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_p2)
                linha.Cells(0).Value = Format$(dt_data_inicial_p2.Value, "dd/MM/yyyy")
                linha.Cells(1).Value = Format$(vValor, "##0.00")
                linha.Cells(3).Value = "0"
                dbg_p2.Rows.Add(linha)
                vSOMA_TOTAL = vSOMA_TOTAL + vValor
            End If
            TB.Close()
            dt_data_inicial_p2.Value = dt_data_inicial_p2.Value.AddDays(1)
        End While
        dt_data_inicial_p2.Value = vData_Agora
        ' The difference is computed from these two texts: totals of 200.00 and 250.00 give (250 /
        ' 200 - 1) * 100 = 25.00. A first total of zero leaves the percentage empty.
        txt_total_p2.Text = Format$(vSOMA_TOTAL, "##0.00")

        'Formula da Diferença em %
        If CDbl(txt_total_p1.Text) <> 0 Then lbl_diferença.Text = Format((CDbl(txt_total_p2.Text) / CDbl(txt_total_p1.Text) - 1) * 100, "#0.00") Else lbl_diferença.Text = ""

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Runs the same routine as F4.
        Rotina_Gerar()
    End Sub
End Class
