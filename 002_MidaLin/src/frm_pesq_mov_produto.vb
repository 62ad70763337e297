' Lets the user choose a range of product descriptions, a date range and a movement type, then
' lists the matching kardex records in the grid and can print that list as a report across several
' pages. Load styles the grid and fills both product combos from the produto table. The search
' button clears and refills the grid. The print button resets linha_impressao before printing, and
' the PrintPage handler draws grid rows from that index onward, one page per call. Queries go
' through the recordsets TB and TBPESQ and the connection Conexao, none of which is a field of
' this class.
Imports System.Drawing.Printing
Public Class frm_pesq_mov_produto
    Private WithEvents ImpRelatorio As PrintDocument
    ''' <summary>
    ''' Index of the next grid row to print; it survives between PrintPage calls so each page
    ''' resumes where the last one stopped.
    ''' </summary>
    Private linha_impressao As Integer
    Private Sub frm_pesq_mov_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without this, the grid draws headers with the system visual style and ignores the header
        ' colours set below.
        dbg_pesq_produto.EnableHeadersVisualStyles = False
        dbg_pesq_produto.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The combos are filled only once, so products added while the form is open appear only
        ' after it is reopened.
        Carregar_Produtos()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor makes RecordCount return the real row count, and ordering by
        ' descricao lists both combos alphabetically.
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Each description goes into both combos, so either one can serve as the lower or
                ' upper end of the range.
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub

    Private Function Texto_Sql(ByVal valor As String) As String
        ' Backslashes are doubled first, then single quotes, so a value such as O'Brien becomes
        ' O''Brien and stays inside the quoted SQL literal.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub bt_pesquisar_familia_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_familia.Click
        ' Any runtime error up to the row colouring shows its message and ends the search.
        On Error GoTo Falha_Pesquisa

        ' The text "Tipo de Movimento" serves as the prompt, so no search runs until a real type
        ' is chosen.
        If cmb_status.Text <> "Tipo de Movimento" Then
            dbg_pesq_produto.Rows.Clear()
            TB = New ADODB.Recordset()
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            If cmb_status.Text = "Todos" Then
                ' Both ranges are inclusive. Dates are written year first, so comparing them as
                ' text follows calendar order, and the time part of each picker is dropped. If the
                ' initial description sorts after the final one, nothing matches.
                TB.Open("Select * from kardex where descricao_produto >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and  descricao_produto <= '" & Texto_Sql(cmb_produto_final.Text) & "' and data >= '" & Format$(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format$(dt_data_final.Value, "yyyy/MM/dd") & "' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                If cmb_status.Text = "Entrada" Then
                    TB.Open("Select * from kardex where descricao_produto >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and  descricao_produto <= '" & Texto_Sql(cmb_produto_final.Text) & "'  and data >= '" & Format$(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format$(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'E' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    If cmb_status.Text = "Saída" Then
                        TB.Open("Select * from kardex where descricao_produto >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and  descricao_produto <= '" & Texto_Sql(cmb_produto_final.Text) & "'  and data >= '" & Format$(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format$(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'S' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                End If
            End If

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    Dim row As New DataGridViewRow
                    ' CreateCells gives the row the grid's column layout, so Cells(0) to Cells(3)
                    ' line up with the grid's columns.
                    row.CreateCells(Me.dbg_pesq_produto)
                    row.Cells(0).Value = Format(TB.Fields("data").Value, "dd/MM/yyyy")
                    row.Cells(1).Value = TB.Fields("id_produto").Value
                    row.Cells(2).Value = TB.Fields("descricao_produto").Value
                    ' Quantity is shown with two decimals, so 3 is displayed as 3.00 under the
                    ' current culture's decimal separator.
                    row.Cells(3).Value = Format(TB.Fields("quantidade").Value, "#0.00")
                    dbg_pesq_produto.Rows.Add(row)
                    TB.MoveNext()
                End While
            End If
            TB.Close()

            For i As Integer = 0 To dbg_pesq_produto.RowCount - 1
                ' From here on, errors no longer jump to Falha_Pesquisa; a row that fails is left
                ' uncoloured and the loop continues.
                On Error Resume Next

                ' Rows marked 'S' or 'C' turn green and rows marked 'E' turn blue; any other value
                ' keeps the default colour.
                If dbg_pesq_produto.Rows(i).Cells(5).Value = "S" Or dbg_pesq_produto.Rows(i).Cells(5).Value = "C" Then
                    dbg_pesq_produto.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                ElseIf dbg_pesq_produto.Rows(i).Cells(5).Value = "E" Then
                    dbg_pesq_produto.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                End If
            Next
        Else
            MsgBox("Escolha um tipo de movimento", MsgBoxStyle.Information, "Informação.")
            cmb_status.Focus()
        End If

        ' Keeps the normal path from falling into the error handler.
        Exit Sub
Falha_Pesquisa:
        ' The recordset is closed only if it is open, so an error raised before Open or after
        ' Close does not trigger a second error here.
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Erro.")
    End Sub

    Private Sub bt_imprimir_Click(sender As Object, e As EventArgs) Handles bt_imprimir.Click
        ' Assigning the WithEvents field connects ImpRelatorio_PrintPage, and Print sends the job
        ' to the default printer without showing a dialog.
        ImpRelatorio = New PrintDocument
        linha_impressao = 0
        ImpRelatorio.Print()
    End Sub
    Private Sub ImpRelatorio_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpRelatorio.PrintPage
        Dim fonte As New Font("Arial", 12, FontStyle.Bold)
        Dim fonte_grande As New Font("Arial", 12, FontStyle.Bold)
        Dim fonte_2 As New Font("Arial", 8, FontStyle.Regular)
        Dim fonte_ite As New Font("Arial", 8, FontStyle.Bold)
        Dim page_left As Single = e.MarginBounds.Left 'Positons to begin declaring information
        Dim page_right As Single = e.MarginBounds.Right 'Position to end
        Dim topo As Integer = 20
        Dim Fx As Single = 0
        Dim Fy As Single = 0
        Dim Fw As Single = 280.0
        Dim Fh As Single = 78.0
        Dim box As New RectangleF(Fx, Fy, Fw, Fh)
        Dim Pen As New Pen(Color.Black)

        ' The frame sits at the page origin rather than inside the margins and surrounds the
        ' company name and the three heading lines drawn at y 0, 28, 45 and 62.
        e.Graphics.DrawRectangle(Pen, Fx, Fy, Fw, Fh)
        TBPESQ = New ADODB.Recordset()
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The company record is read again on every page, and only the first record's
        ' nome_fantasia is printed.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, fonte, Brushes.Black, 0, 0, New StringFormat)

        End If
        TBPESQ.Close()
        e.Graphics.DrawString("PRODUTOS LANÇADOS: ", fonte_2, Brushes.Black, 0, 28, New StringFormat)
        e.Graphics.DrawString("DATA INICIAL: " & dt_data_inicial.Value, fonte_2, Brushes.Black, 0, 45, New StringFormat)
        e.Graphics.DrawString("DATA FINAL:   " & dt_data_final.Value, fonte_2, Brushes.Black, 0, 62, New StringFormat)
        e.Graphics.DrawString("", fonte, Brushes.Black, 0, 87, New StringFormat)
        e.Graphics.DrawString("Qtde", fonte_2, Brushes.Black, 0, 104, New StringFormat)
        e.Graphics.DrawString("Produto", fonte_2, Brushes.Black, 30, 104, New StringFormat)
        topo = 121

        ' Rows are 17 units apart, starting at 121, and printing stops once the next row would
        ' pass the bottom margin. For example, with a bottom margin of 1000, rows land at 121
        ' through 972, which is 51 rows on the page.
        Do While linha_impressao < dbg_pesq_produto.RowCount
            If topo + 17 > e.MarginBounds.Bottom Then Exit Do
            ' Quantity is drawn at x 0 and the description at x 40, a little to the right of the
            ' Produto heading at x 30.
            e.Graphics.DrawString(dbg_pesq_produto.Rows(linha_impressao).Cells(3).Value, fonte_2, Brushes.Black, 0, topo, New StringFormat)
            e.Graphics.DrawString(dbg_pesq_produto.Rows(linha_impressao).Cells(2).Value, fonte_2, Brushes.Black, 40, topo, New StringFormat)

            topo += 17
            linha_impressao += 1
        Loop

        topo += 30
        e.Graphics.DrawString("_", fonte_2, Brushes.Black, 0, topo, New StringFormat)
        ' The fonts and the pen are created again on each page, so they are disposed on each page.
        fonte.Dispose()
        fonte_grande.Dispose()
        fonte_2.Dispose()
        fonte_ite.Dispose()
        Pen.Dispose()
        ' The report goes on to another page while rows remain.
        e.HasMorePages = (linha_impressao < dbg_pesq_produto.RowCount)
    End Sub
End Class
