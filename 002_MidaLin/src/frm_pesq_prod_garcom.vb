' Builds a per-employee statement that lists item costs against expenses and prints it. On load,
' the form reads comanda_b rows for the employee in vPesquisa and keeps those inside the date
' range chosen on frm_pesq_atend_garcom, adding each to dbg_resultado with a cost looked up in
' produto. It then fills dbg_despesas_funcionarios from movimento_despesa rows of type 'fu' and
' derives the label totals from both grids. Printing reads those grids and labels rather than the
' database, so its figures reflect whatever Load left on screen. The shared recordsets TBPESQ and
' TBPESQ1 are reopened and closed inside each block, so only one query of each is open at a time.
Imports System.Drawing.Printing

Public Class frm_pesq_prod_garcom
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on ImpRelatorio_PrintPage attaches to whatever
    ''' PrintDocument is assigned here in Button1_Click.
    ''' </summary>
    Private WithEvents ImpRelatorio As PrintDocument
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub ImpRelatorio_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRelatorio.PrintPage
        Dim vfont = New Font("Arial", 12, FontStyle.Bold)
        Dim vfont8 = New Font("Arial", 8, FontStyle.Regular)
        Dim vfont10 = New Font("Arial", 10, FontStyle.Regular)

        Dim lpX As Single = e.MarginBounds.Left

        Dim lpX1 As Single = 0
        Dim lpY1 As Single = 0
        Dim lpWidth As Single = 280
        Dim lpHeigth As Single = 50

        Dim laRetangulo As New RectangleF(lpX1, lpY1, lpWidth, lpHeigth)

        Dim lpCaneta As New Pen(Color.Black)
        ' The 280 by 50 box is drawn at the page origin, not the margin, and frames the company
        ' name and title drawn below at y 5 and 30.
        e.Graphics.DrawRectangle(lpCaneta, lpX1, lpY1, lpWidth, lpHeigth)

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            ' Only the first empresa row is used for the header; if the table is empty, the header
            ' line is left blank.
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").value, vfont, Brushes.Black, 3, 5, New StringFormat())
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("RELAÇÃO DOS PRODUTOS/SERVIÇOS", vfont8, Brushes.Black, 3, 30, New StringFormat())
        Dim pos_Y As Integer = 55
        e.Graphics.DrawString(("Data: " + Now), vfont8, Brushes.Black, 0, pos_Y, New StringFormat())
        pos_Y = 80
        e.Graphics.DrawString(("Funcionário: " + vPesquisa3), vfont8, Brushes.Black, 0, pos_Y, New StringFormat())
        pos_Y = pos_Y + 25

        e.Graphics.DrawString(("VALOR A RECEBER "), vfont, Brushes.Black, 0, pos_Y, New StringFormat())
        pos_Y = pos_Y + 25

        ' Rows whose cost cell (column 6) is not above 0.5 are not drawn, but pos_Y still advances
        ' 20 for them, so they leave blank gaps in the list.
        For i = 0 To dbg_resultado.RowCount - 1
            ' From here on, any runtime error, such as a non-numeric cell, makes execution
            ' continue at the next statement instead of aborting the page.
            On Error Resume Next
            If dbg_resultado.Rows(i).Cells(6).Value > 0.5 Then
                e.Graphics.DrawString((dbg_resultado.Rows(i).Cells(3).Value), vfont8, Brushes.Black, 0, pos_Y, New StringFormat())
                e.Graphics.DrawString((dbg_resultado.Rows(i).Cells(6).Value), vfont8, Brushes.Black, 210, pos_Y, New StringFormat())
            End If

            pos_Y = pos_Y + 20
        Next

        pos_Y = pos_Y + 5
        e.Graphics.DrawString(("TOTAL A RECEBER: "), vfont10, Brushes.Black, 0, pos_Y, New StringFormat())
        e.Graphics.DrawString(lbl_total_custo.Text, vfont10, Brushes.Black, 210, pos_Y, New StringFormat())
        pos_Y = pos_Y + 50

        e.Graphics.DrawString(("VALOR A DESCONTAR "), vfont, Brushes.Black, 0, pos_Y, New StringFormat())
        pos_Y = pos_Y + 25

        For i = 0 To dbg_despesas_funcionarios.RowCount - 1
            On Error Resume Next
            If dbg_despesas_funcionarios.Rows(i).Cells(1).Value > 0 Then
                e.Graphics.DrawString((dbg_despesas_funcionarios.Rows(i).Cells(0).Value), vfont8, Brushes.Black, 0, pos_Y, New StringFormat())
                e.Graphics.DrawString((dbg_despesas_funcionarios.Rows(i).Cells(1).Value), vfont8, Brushes.Black, 210, pos_Y, New StringFormat())
            End If

            pos_Y = pos_Y + 20
        Next
        pos_Y = pos_Y + 5
        e.Graphics.DrawString(("TOTAL A DESCONTAR: "), vfont10, Brushes.Black, 0, pos_Y, New StringFormat())
        e.Graphics.DrawString(lbl_total_adiantamentos.Text, vfont10, Brushes.Black, 210, pos_Y, New StringFormat())
        pos_Y = pos_Y + 55

        e.Graphics.DrawString(("VALOR FINAL À RECEBER"), vfont, Brushes.Black, 0, pos_Y, New StringFormat())
        pos_Y = pos_Y + 30
        ' Recomputes the net from the label texts. For example, a cost total of 20.00 and advances
        ' of 5.00 print 15.00 in the current culture's currency format.
        Dim total As Double = CDbl(lbl_total_custo.Text) - CDbl(lbl_total_adiantamentos.Text)
        e.Graphics.DrawString((Format(total, "Currency")), vfont, Brushes.Black, 0, pos_Y, New StringFormat())

        ' The report is always a single page; rows past the bottom of the page are not carried
        ' over.
        e.HasMorePages = False
        vfont.Dispose()
        vfont8.Dispose()
        vfont10.Dispose()
        lpCaneta.Dispose()
    End Sub

    Private Sub frm_pesq_prod_garcom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For this one company code, the sale and difference totals start hidden and the print
        ' button is shown.
        If vCodigoEmpresa = "000000279" Then
            lbl_total_diferenca.Visible = False
            lbl_total_venda.Visible = False
            Button1.Visible = True
        End If
        ' The totals are seeded as text because later steps add to them by parsing the label text
        ' with CDbl.
        Me.lbl_total_custo.Text = "0,00"
        Me.lbl_total_liquido.Text = "0,00"
        Me.lbl_total_venda.Text = "0,00"
        Me.lbl_total_diferenca.Text = "0,00"

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' TextoSql escapes the employee id so that it fits inside the quoted SQL literal.
        TBPESQ.Open("Select * from comanda_b " + "where id_usuario = " + "'" + TextoSql(vPesquisa) + "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        vSoma_Quantidade = 0
        vSoma_Valor = 0

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            Do While Not TBPESQ.EOF

                Dim vNoPeriodo As Boolean = False
                ' The date filter compares the stored date with the start and end pickers, each
                ' formatted as "dd-MM-yyyy" text, so both ends of the range are inclusive.
                vNoPeriodo = TBPESQ.Fields("data_emissao").value >= Format(frm_pesq_atend_garcom.dt_data_inicial.Value, "dd-MM-yyyy") And TBPESQ.Fields("data_emissao").value <= Format(frm_pesq_atend_garcom.dt_data_final.Value, "dd-MM-yyyy")
                If vNoPeriodo Then

                    vSoma_Quantidade = vSoma_Quantidade + TBPESQ.Fields("quantidade").value
                    vSoma_Valor = vSoma_Valor + TBPESQ.Fields("valor_total").value

                    Dim linha8 As New DataGridViewRow

                    On Error Resume Next
                    linha8.CreateCells(dbg_resultado)
                    linha8.Cells(0).Value = Format(TBPESQ.Fields("data_emissao").value, "dd/MM/yyyy")
                    linha8.Cells(1).Value = TBPESQ.Fields("id_referencia").value
                    linha8.Cells(2).Value = TBPESQ.Fields("id_produto").value
                    linha8.Cells(3).Value = TBPESQ.Fields("descricao_produto").value
                    linha8.Cells(4).Value = Format(TBPESQ.Fields("quantidade").value, "##0.00")
                    TBPESQ1 = New ADODB.Recordset
                    TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' Each kept row runs its own produto lookup to get valor_custo. Where no
                    ' product matches, column 6 stays empty and adds nothing to the cost total.
                    TBPESQ1.Open("Select * from produto " + "where id_produto = " + "'" + TextoSql(TBPESQ.Fields("id_produto").value) + "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ1.RecordCount > 0 Then
                        TBPESQ1.MoveFirst()
                        ' The line cost is quantity times unit cost. For example, 3 × 4.20 gives
                        ' 12.60.
                        linha8.Cells(6).Value = Format(CDbl(TBPESQ.Fields("quantidade").value) * CDbl(TBPESQ1.Fields("valor_custo").value), "#0.00")
                    End If
                    TBPESQ1.Close()


                    linha8.Cells(5).Value = Format(TBPESQ.Fields("valor_total").value, "##0.00")
                    Me.dbg_resultado.Rows.Add(linha8)
                End If
                TBPESQ.MoveNext()
            Loop
        End If

        TBPESQ.Close()

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from movimento_despesa " + "where id_despesa = " + "'" + TextoSql(vPesquisa) + "' and tipo_despesa = 'fu'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' The same range test is applied to data_lancamento for the expense rows.
        vSoma_Quantidade = 0
        vSoma_Valor = 0

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            Do While Not TBPESQ.EOF

                Dim vNoPeriodo As Boolean = False
                vNoPeriodo = TBPESQ.Fields("data_lancamento").value >= Format(frm_pesq_atend_garcom.dt_data_inicial.Value, "dd-MM-yyyy") And TBPESQ.Fields("data_lancamento").value <= Format(frm_pesq_atend_garcom.dt_data_final.Value, "dd-MM-yyyy")
                If vNoPeriodo Then

                    Dim linha7 As New DataGridViewRow

                    On Error Resume Next
                    linha7.CreateCells(dbg_despesas_funcionarios)
                    linha7.Cells(0).Value = Format(TBPESQ.Fields("data_lancamento").value, "dd/MM/yyyy")
                    linha7.Cells(1).Value = Format(TBPESQ.Fields("valor").value, "#0.00")
                    linha7.Cells(2).Value = TBPESQ.Fields("desc_despesa").value
                    Me.dbg_despesas_funcionarios.Rows.Add(linha7)

                    ' The advances total grows by each kept expense. For example, expenses of 5.00
                    ' and 2.50 raise it from 0,00 to 7.50.
                    Me.lbl_total_adiantamentos.Text = Format(CDbl(lbl_total_adiantamentos.Text) + TBPESQ.Fields("valor").value, "#0.00")
                End If
                TBPESQ.MoveNext()
            Loop
        End If

        TBPESQ.Close()

        ' Cost and sale totals are summed from the grid cells rather than from the queries, so
        ' they match exactly what is displayed.
        For i = 0 To dbg_resultado.RowCount - 1
            On Error Resume Next
            Me.lbl_total_custo.Text = Format(CDbl(lbl_total_custo.Text) + CDbl(dbg_resultado.Rows(i).Cells(6).Value), "#0.00")
            Me.lbl_total_venda.Text = Format(CDbl(lbl_total_venda.Text) + CDbl(dbg_resultado.Rows(i).Cells(5).Value), "#0.00")
            ' This is recomputed every pass, so after the loop it holds total cost minus total
            ' sale.
            Me.lbl_total_diferenca.Text = Format(CDbl(lbl_total_custo.Text) - CDbl(lbl_total_venda.Text), "#0.00")
        Next i
        ' The net figure is cost minus advances, the same formula the printout uses.
        Me.lbl_total_liquido.Text = Format(CDbl(lbl_total_custo.Text) - CDbl(lbl_total_adiantamentos.Text), "#0.00")
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        ' Clicking the caption toggles whether the sale total is shown.
        If lbl_total_venda.Visible = False Then
            lbl_total_venda.Visible = True
        Else
            lbl_total_venda.Visible = False
        End If
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        ' Clicking the caption toggles whether the cost-minus-sale difference is shown.
        If lbl_total_diferenca.Visible = False Then
            lbl_total_diferenca.Visible = True
        Else
            lbl_total_diferenca.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A new document is created on each click. Print raises PrintPage, which draws the report
        ' from the current grid and label contents.
        ImpRelatorio = New PrintDocument()
        ImpRelatorio.Print()
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. Otherwise it doubles backslashes and single
    ''' quotes, so O'Neil becomes O''Neil inside the quoted literal.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function
End Class
