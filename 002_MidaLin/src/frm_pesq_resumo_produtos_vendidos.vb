' Builds a sold-products summary for a date range, an optional product-name range and an optional
' family, shows it in dbg_pesquisa, and prints it. bt_pesquisar_Click first fills the attendance
' and people counts, then Realizar_Pesquisa groups comanda_b sales by product, rewrites the
' pesquisa_produto table and loads the grid from it. Grid columns 10 and 11 divide by those two
' count labels, so that call order matters. The sort buttons reload pesquisa_produto, and the
' printout reads the grid, so both show the last search. Printing moves through the grid one page
' per PrintPage call, with form fields carrying the row position, running totals and current
' family between calls. The recordset variables TB, TBPESQ, TBPESQ1 and TBPESQ2 are created anew
' in each method that opens them.
Imports System.Drawing.Printing

Public Class frm_pesq_resumo_produtos_vendidos

    ''' <summary>
    ''' Declared WithEvents so that each PrintDocument assigned to it, as Button1_Click does, raises
    ''' PrintPage into ImpRel1_PrintPage.
    ''' </summary>
    Private WithEvents ImpRel1 As PrintDocument
    Public Property PaperSize As PaperSize
    ''' <summary>
    ''' Running value and quantity of the family group being printed. They live on the form so they
    ''' persist from row to row in ImpRel1_PrintPage.
    ''' </summary>
    Dim vValor_Parcial As Double
    Dim vQtde_Parcial As Double
    ''' <summary>
    ''' The grid row the next page starts from, and the family group being printed, carried from
    ''' page to page. Button1 starts the print at row 0.
    ''' </summary>
    Dim vLinhaImp As Integer
    Dim vFamilia As String

    ''' <summary>
    ''' Draws a page of the report: company name, title, date range, one line per grid row from
    ''' vLinhaImp, then the total and the average. When a page is full, HasMorePages is set and the
    ''' next page goes on from vLinhaImp; the last page ends with the total and HasMorePages False.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRel1.PrintPage
        ' Reset on the first page so the first group heading prints no subtotal.
        If vLinhaImp = 0 Then
            vValor_Parcial = 0
            vQtde_Parcial = 0
        End If

        ' Three fonts are used: 12 bold for the company name and the totals, 8 regular for data
        ' lines, and 8 bold (vFont10) for family headings and subtotals.
        Dim vFont_Titulo As New Font("Arial", 12, FontStyle.Bold)
        Dim vFont As New Font("Arial", 8, FontStyle.Regular)
        Dim vFont10 As New Font("Arial", 8, FontStyle.Bold)
        Dim vMarg_Esq As Single
        vMarg_Esq = e.MarginBounds.Left
        Dim vBox_x1 As Single = 0
        Dim vBox_y1 As Single = 0
        Dim vbox_x2 As Single = 280
        Dim vbox_y2 As Single = 125
        ' The header box is drawn at the page origin (0,0), not at the margins. It is 280 wide and
        ' 125 high and frames the company name, title and dates, which are drawn at x 3 from y 5
        ' to y 110.
        Dim bRect = New RectangleF(vBox_x1, vBox_y1, vbox_x2, vbox_y2)
        Dim vlinha As Pen
        vlinha = New Pen(Color.Black)
        e.Graphics.DrawRectangle(vlinha, vBox_x1, vBox_y1, vbox_x2, vbox_y2)

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The company name comes from the first empresa row. With no rows, the box is printed
        ' without a name line.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ("razao_social").Value, vFont_Titulo, Brushes.Black, 3, 5, New StringFormat)

        End If
        TBPESQ.Close()
        e.Graphics.DrawString("RELAÇÃO DE PRODUTOS VENDIDOS", vFont, Brushes.Black, 3, 30, New StringFormat)

        ' The time stamp is taken when each page is drawn, so pages printed across a minute
        ' boundary can show different times.
        e.Graphics.DrawString("Data: " & Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"), vFont, Brushes.Black, 3, 55, New StringFormat)

        ' The DateTime values are joined as text through CStr, which gives the short date plus the
        ' time unless the time is midnight.
        e.Graphics.DrawString("Data Inicial " & dt_data_inicial.Value, vFont, Brushes.Black, 3, 85, New StringFormat)

        e.Graphics.DrawString("Data Final " & dt_data_final.Value, vFont, Brushes.Black, 3, 110, New StringFormat)

        ' Column headings sit at x 3, 185 and 225, the same x positions the data lines use below.
        e.Graphics.DrawString("Produto", vFont, Brushes.Black, 3, 135, New StringFormat)
        e.Graphics.DrawString("Qtde.", vFont, Brushes.Black, 185, 135, New StringFormat)
        e.Graphics.DrawString("Valor", vFont, Brushes.Black, 225, 135, New StringFormat)

        ' This is the y of the first data row. The value 160 also means "nothing printed yet on
        ' this page" in the page-break tests below.
        Dim vLinha_imprimir As Integer = 160
        ' The report total is reset only on the first page, so it accumulates across all pages
        ' until the final total is printed.
        If vLinhaImp = 0 Then vSoma_Valor = 0
        ' Flat mode prints rows in grid order. Family mode needs rows of the same family next to
        ' each other, which Realizar_Pesquisa provides only when this same checkbox was checked
        ' during the search.
        If chk_imprimir_familia_x_produto.Checked = False Then
            For vContador As Integer = vLinhaImp To dbg_pesquisa.RowCount - 1

                ' A row takes up to two lines of 17.
                If vLinha_imprimir > 160 AndAlso vLinha_imprimir + 2 * 17 > e.MarginBounds.Bottom Then
                    ' A page breaks before a row, never partway through one. The y > 160 test
                    ' makes every page take at least one row, so printing always advances.
                    ' Example: with MarginBounds.Bottom at 1000, rows sit at 160, 177 and so on.
                    ' The row at 976 fails the test because 976 + 34 > 1000, so 48 single-line
                    ' rows fit and the next page resumes at that row index.
                    vLinhaImp = vContador
                    e.HasMorePages = True
                    Exit Sub
                End If
                ' From here to the end of the procedure, On Error Resume Next stays in force. A
                ' failing cell read or conversion skips only that statement, so a row can print
                ' partly and its value may not be added to the total.
                On Error Resume Next
                ' Names of up to 22 characters print whole, followed by the percentage from
                ' Cells(6) in parentheses. Longer names print their first 22 characters. Only when
                ' VImp_Duas_Linhas_Produto is "Sim" do characters 23 to 67 go on a second line at
                ' x 10 with the percentage, and then quantity and value print on that second line.
                ' Example: a 30-character name gives lines of 22 and 8 characters.
                If Len(dbg_pesquisa.Rows(vContador).Cells(1).Value) <= 22 Then
                    e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 1, 22) & "(" & dbg_pesquisa.Rows(vContador).Cells(6).Value & ")", vFont, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
                Else
                    e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 1, 22), vFont, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
                    If VImp_Duas_Linhas_Produto = "Sim" Then
                        vLinha_imprimir = vLinha_imprimir + 17
                        e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 23, 45) & "(" & dbg_pesquisa.Rows(vContador).Cells(6).Value & ")", vFont, Brushes.Black, 10, vLinha_imprimir, New StringFormat)
                    End If
                End If
                ' Quantity and value are the grid's formatted strings, padded on the left to 6 and
                ' 10 characters. With proportional Arial, the padding aligns the columns only
                ' approximately.
                e.Graphics.DrawString(dbg_pesquisa.Rows(vContador).Cells(2).Value.ToString.PadLeft(6, " "), vFont, Brushes.Black, 185, vLinha_imprimir, New StringFormat)
                e.Graphics.DrawString(dbg_pesquisa.Rows(vContador).Cells(4).Value.ToString.PadLeft(10, " "), vFont, Brushes.Black, 225, vLinha_imprimir, New StringFormat)
                ' Cells(4) holds text such as "150,00". The addition converts it to Double under
                ' the current culture before adding it to the report total.
                vSoma_Valor = vSoma_Valor + dbg_pesquisa.Rows(vContador).Cells(4).Value

                vLinha_imprimir = vLinha_imprimir + 17

            Next
        Else

            ' vFamilia starts empty on the first page so the first row always opens a group. On
            ' later pages it keeps the group in progress, so a family that continues across a page
            ' break gets no new heading.
            If vLinhaImp = 0 Then vFamilia = ""
            For vContador As Integer = vLinhaImp To dbg_pesquisa.RowCount - 1

                ' A row takes up to a subtotal of 35, a heading and two lines of 17.
                If vLinha_imprimir > 160 AndAlso vLinha_imprimir + 35 + 3 * 17 > e.MarginBounds.Bottom Then
                    ' The reserve is larger here because a single row can bring a subtotal (35), a
                    ' heading (17) and two name lines (2 × 17), 86 in total. Example: with a
                    ' bottom of 1000, the page breaks once y exceeds 914.
                    vLinhaImp = vContador
                    e.HasMorePages = True
                    Exit Sub
                End If
                ' Group break: whenever Cells(12) changes, the pending subtotal is printed (only
                ' if it is positive) and reset. A heading with the first 30 characters of that
                ' cell is then drawn. Rows group correctly only when equal values are adjacent.
                If vFamilia <> dbg_pesquisa.Rows(vContador).Cells(12).Value Then
                    ' The subtotal call comes before the heading so the previous group's subtotal
                    ' sits above the new heading. The ByRef y comes back 35 lower when a subtotal
                    ' was drawn, and the heading is placed below it.
                    Imprimir_Total_Familia(e.Graphics, vFont10, vLinha_imprimir)
                    e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(12).Value, 1, 30), vFont10, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
                    vLinha_imprimir = vLinha_imprimir + 17

                    ' The family is stored after drawing, so the comparison on the next row tests
                    ' against the group just opened.
                    vFamilia = dbg_pesquisa.Rows(vContador).Cells(12).Value
                End If
                ' As in the flat branch, this handler stays active for the rest of the procedure.
                On Error Resume Next



                ' Name and percentage are drawn exactly as in the flat branch, including the
                ' optional second line.
                If Len(dbg_pesquisa.Rows(vContador).Cells(1).Value) <= 22 Then
                    e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 1, 22) & "(" & dbg_pesquisa.Rows(vContador).Cells(6).Value & ")", vFont, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
                Else
                    e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 1, 22), vFont, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
                    If VImp_Duas_Linhas_Produto = "Sim" Then
                        vLinha_imprimir = vLinha_imprimir + 17
                        e.Graphics.DrawString(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 23, 45) & "(" & dbg_pesquisa.Rows(vContador).Cells(6).Value & ")", vFont, Brushes.Black, 10, vLinha_imprimir, New StringFormat)
                    End If
                End If
                e.Graphics.DrawString(dbg_pesquisa.Rows(vContador).Cells(2).Value.ToString.PadLeft(6, " "), vFont, Brushes.Black, 185, vLinha_imprimir, New StringFormat)
                e.Graphics.DrawString(dbg_pesquisa.Rows(vContador).Cells(4).Value.ToString.PadLeft(10, " "), vFont, Brushes.Black, 225, vLinha_imprimir, New StringFormat)
                vSoma_Valor = vSoma_Valor + dbg_pesquisa.Rows(vContador).Cells(4).Value
                ' Quantity and value go into the group partials as well as the report total.
                ' Imprimir_Total_Familia prints the partials and clears them.
                vQtde_Parcial = vQtde_Parcial + dbg_pesquisa.Rows(vContador).Cells(2).Value
                vValor_Parcial = vValor_Parcial + dbg_pesquisa.Rows(vContador).Cells(4).Value

                vLinha_imprimir = vLinha_imprimir + 17

            Next
            ' This closes the last group on the page. When the page ended through the break above,
            ' this line is not reached, so the partials carry to the next page and the open
            ' group's subtotal prints there.
            Imprimir_Total_Familia(e.Graphics, vFont10, vLinha_imprimir)


        End If

        ' The total and the average take three lines of 17.
        If vLinha_imprimir > 160 AndAlso vLinha_imprimir + 3 * 17 > e.MarginBounds.Bottom Then
            ' When the totals don't fit, the next page is requested with vLinhaImp at RowCount.
            ' Both loops then run zero times, the family subtotal call finds the partials already
            ' cleared, and that page holds only the header block and the totals. vSoma_Valor is
            ' kept because vLinhaImp is no longer 0.
            vLinhaImp = dbg_pesquisa.RowCount
            e.HasMorePages = True
            Exit Sub
        End If

        e.Graphics.DrawString("Total", vFont_Titulo, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
        ' This is the sum of Cells(4) over every printed row, shown with two decimals.
        e.Graphics.DrawString(Format(vSoma_Valor, "#0.00"), vFont_Titulo, Brushes.Black, 185, vLinha_imprimir, New StringFormat)
        vLinha_imprimir = vLinha_imprimir + 17
        e.Graphics.DrawString("Valor médio", vFont_Titulo, Brushes.Black, 3, vLinha_imprimir + 10, New StringFormat)
        ' The average is taken from the label set by Realizar_Pesquisa, not recomputed from the
        ' printed rows.
        e.Graphics.DrawString(lbl_valor_medio_produto.Text, vFont_Titulo, Brushes.Black, 185, vLinha_imprimir + 10, New StringFormat)
        ' Setting False here ends the job, so PrintDocument raises no further PrintPage.
        e.HasMorePages = False

    End Sub

    Private Sub frm_pesq_resumo_produtos_vendidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turning off EnableHeadersVisualStyles lets the header cell colours below take effect.
        ' With visual styles on, WinForms ignores them.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(6).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(7).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(8).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(8).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(9).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(9).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(10).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(10).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(11).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(11).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The product range combos, the printer combo and the family combo are filled once per
        ' form load.
        Carregar_Produtos()
        Carregar_Caixa()
        Carregar_Familia()

    End Sub

    ''' <summary>
    ''' Lists every family description alphabetically in cmb_nome_familia.
    ''' cmb_nome_familia_LostFocus later maps the chosen text back to an id.
    ''' </summary>
    Private Sub Carregar_Familia()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_nome_familia.Items.Add(TB("descricao_familia").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Caixa()
        ' cmb_impressora is bound to what lerArquivoCaixa returns for that file, split on commas.
        ' Its Text is later the destination path used by Imprimir_Quantidade_Produtos.
        cmb_impressora.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")
    End Sub

    ''' <summary>
    ''' Writes a plain-text version of the report to a time-stamped file under c:\MidaLin\Comandas,
    ''' then copies that file to the path chosen in cmb_impressora. The file name uses
    ''' ddMMyyyyhhmmss, so the hour is on a 12-hour clock.
    ''' </summary>
    Private Sub Imprimir_Quantidade_Produtos()
        Dim vArq_Comanda As String
        Dim vArq_Fisico As System.IO.StreamWriter
        vArq_Comanda = Format(Now, "ddMMyyyyhhmmss") & "QTDEPROD.txt"
        vArq_Fisico = System.IO.File.CreateText("c:\MidaLin\Comandas\" & vArq_Comanda)
        ' The file starts with a blank line, then the company name from the first empresa row, the
        ' title, the print time and the date range.
        vArq_Fisico.WriteLine()

        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            vArq_Fisico.WriteLine(TBPESQ("razao_social").Value)

        End If
        TBPESQ.Close()
        vArq_Fisico.WriteLine("-----RELACAO DE PRODUTOS VENDIDOS----")
        vArq_Fisico.WriteLine("Data:" & Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"))
        vArq_Fisico.WriteLine("------------------------------------------")
        vArq_Fisico.WriteLine("Data Inicial " & dt_data_inicial.Value)
        vArq_Fisico.WriteLine("Data Final   " & dt_data_final.Value)
        vArq_Fisico.WriteLine()
        '1234567890123456789012345678901234567890
        vArq_Fisico.WriteLine("Produto                    Qtde     Valor")
        ' vSoma_Valor is reset here because the search and the printout also use it.
        vSoma_Valor = 0
        For vContador As Integer = 0 To dbg_pesquisa.RowCount - 1
            On Error Resume Next
            ' Each row is 41 characters: the first 20 of the name padded to 24, the quantity
            ' padded to 6, a space, and the value padded to 10, matching the heading above.
            ' Example: "Suco" with 3,00 and 15,00 gives "Suco" plus 20 spaces, "  3,00", a space
            ' and "     15,00".
            vArq_Fisico.WriteLine(Mid(dbg_pesquisa.Rows(vContador).Cells(1).Value, 1, 20).ToString.PadRight(24, " ") & dbg_pesquisa.Rows(vContador).Cells(2).Value.ToString.PadLeft(6, " ") & " " & dbg_pesquisa.Rows(vContador).Cells(4).Value.ToString.PadLeft(10, " "))
            vSoma_Valor = vSoma_Valor + dbg_pesquisa.Rows(vContador).Cells(4).Value
        Next
        vArq_Fisico.WriteLine("-----------------------------------------")
        ' The dotted label is followed by the sum, padded on the left to 8 characters.
        vArq_Fisico.WriteLine("Total............................" & Format(vSoma_Valor, "##0.00").PadLeft(8, " "))
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        vArq_Fisico.WriteLine()
        ' The writer must be closed before the copy so the text is flushed and the file is no
        ' longer held open.
        vArq_Fisico.Close()
        ' Overwrite True replaces any file already at the destination path.
        System.IO.File.Copy("c:\MidaLin\Comandas\" & vArq_Comanda, cmb_impressora.Text, True)

    End Sub

    ''' <summary>
    ''' Only active products go into the two range combos, both in description order. The chosen
    ''' texts become the bounds in Realizar_Pesquisa.
    ''' </summary>
    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where produto_ativo = 'Sim' order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False

                cmb_produto_inicial.Items.Add(TB("descricao").Value)
                cmb_produto_final.Items.Add(TB("descricao").Value)

                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ' The pending family subtotal, only if it is positive, then reset. 35 units leave a gap after it,
    ' before the next heading.
    Private Sub Imprimir_Total_Familia(ByVal g As Graphics, ByVal fonte As Font, ByRef vLinha_imprimir As Integer)
        If vValor_Parcial > 0 Then
            g.DrawString("Total da familia", fonte, Brushes.Black, 3, vLinha_imprimir, New StringFormat)
            ' The quantity is joined in general number format, while the value uses the current
            ' culture's currency format.
            g.DrawString("Qtde.: " & vQtde_Parcial, fonte, Brushes.Black, 150, vLinha_imprimir, New StringFormat)
            g.DrawString(Format(vValor_Parcial, "Currency"), fonte, Brushes.Black, 225, vLinha_imprimir, New StringFormat)
            vQtde_Parcial = 0
            vValor_Parcial = 0
            vLinha_imprimir = vLinha_imprimir + 35
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The call order matters. The two count methods set lbl_quantidade_atendimento and
    ''' lbl_quantidade_pessoas, which Realizar_Pesquisa divides by in grid columns 10 and 11.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' The message label stays visible while the three steps below run, and is hidden when they
        ' finish.
        lbl_mensagem.Visible = True
        ' Empty bounds default to "A" and "ZZ", and these defaults are written back into the
        ' combos. The query compares them as strings, so a description is included only if it
        ' sorts between the two. For example, "ZZA" falls outside.
        If cmb_produto_inicial.Text = "" Then cmb_produto_inicial.Text = "A"
        If cmb_produto_final.Text = "" Then cmb_produto_final.Text = "ZZ"
        Somar_Quantidade_Atendimento()
        Somar_Quantidade_Pessoas()
        Realizar_Pesquisa()
        lbl_mensagem.Visible = False
    End Sub

    ''' <summary>
    ''' Adds qtde_pessoa over the caixa_af rows whose data_fechamento falls in the range, compared
    ''' as yyyy/MM/dd text. The running total is kept in the label itself and parsed with CDbl on
    ''' each pass. The label is set to 0 first, so with no rows it reads 0.
    ''' </summary>
    Private Sub Somar_Quantidade_Pessoas()
        lbl_quantidade_pessoas.Text = "0"
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from caixa_af where data_fechamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_fechamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vContagem = 0
            While TB.EOF = False
                ' Under Resume Next, a value that can't be added leaves the label at its previous
                ' total, and the loop moves on.
                On Error Resume Next
                lbl_quantidade_pessoas.Text = CDbl(lbl_quantidade_pessoas.Text) + TB("qtde_pessoa").Value
                TB.MoveNext()
            End While

        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Counts comanda_a rows in range by the length of id_referencia. Exactly 4 characters goes to
    ''' vQtde_Mesa and longer goes to vQtde_Delivery; shorter is not counted. With no rows the label
    ''' keeps its previous value.
    ''' </summary>
    Private Sub Somar_Quantidade_Atendimento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The dates are compared as yyyy-MM-dd strings. Each comanda_a row in range is classified
        ' once by the loop below.
        TB.Open("Select * from comanda_a where data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vQtde_Delivery As Integer
        Dim vQtde_Mesa As Integer

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While TB.EOF = False
                If Len(TB("id_referencia").Value) = 4 Then
                    vQtde_Mesa = vQtde_Mesa + 1
                Else
                    If Len(TB("id_referencia").Value) > 4 Then
                        vQtde_Delivery = vQtde_Delivery + 1
                    End If
                End If
                TB.MoveNext()
            End While
            ' The Integer sum is assigned to Text through implicit conversion.
            lbl_quantidade_atendimento.Text = vQtde_Delivery + vQtde_Mesa
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the summary in four steps. It clears pesquisa_produto and the grid, groups
    ''' comanda_b sales in range by product description, writes one table row per product, then
    ''' fills in percentages, reloads the grid and sums the labels. The labels start at "0,00",
    ''' which CDbl reads as zero under a comma-decimal culture.
    ''' </summary>
    Private Sub Realizar_Pesquisa()
        lbl_venda.Text = "0,00"
        lbl_custo.Text = "0,00"
        lbl_lucro.Text = "0,00"
        lbl_valor_imposto.Text = "0,00"
        lbl_valor_cartao.Text = "0,00"
        lbl_total_produto.Text = "0,00"
        Dim vSoma_Valido As Double = 0
        Dim vId_Produto_Valido As String
        Dim vSoma_Valor_Parcial As Double = 0
        Dim vSoma_Custo_Parcial As Double = 0
        Dim vSoma_Lucro_Parcial As Double = 0

        ' pesquisa_produto is shared scratch space. Deleting it first means it holds only this
        ' search, which the sort buttons later reload from.
        Conexao.Execute("delete from pesquisa_produto")
        dbg_pesquisa.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' An empty txt_id_familia means no family filter. Otherwise the id set by
        ' cmb_nome_familia_LostFocus narrows the sales rows.
        If txt_id_familia.Text = "" Then
            ' Ordering by descricao_produto is needed because the loop below detects the end of a
            ' product by comparing neighbouring rows.
            TB.Open("Select * from comanda_b where descricao_produto >= '" & Sql_Texto(cmb_produto_inicial.Text) & "' and descricao_produto <=  '" & Sql_Texto(cmb_produto_final.Text) & "' and  data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from comanda_b where descricao_produto >= '" & Sql_Texto(cmb_produto_inicial.Text) & "' and descricao_produto <=  '" & Sql_Texto(cmb_produto_final.Text) & "' and id_familia = '" & Sql_Texto(txt_id_familia.Text) & "' and data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        Dim vProduto_Anterior As String
        Dim vProduto_Atual As String
        Dim vProduto_Ativo As String
        Dim vValor_Custo As Double
        Dim vValor_Venda_Parcial As Double
        Dim vValor_Custo_Parcial As Double
        Dim vValor_Qtde_Parcial As Double
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSoma_Quantidade = 0
            vSoma_Valor = 0
            vProduto_Anterior = TB("descricao_produto").Value
            ' This is a control-break loop. Each row is added to the running sums, the cursor
            ' advances, and the next row's description (or "" at end of data) decides whether the
            ' group closes. Example: rows A (2, 10,00), A (1, 5,00) and B (3, 9,00) close A with
            ' quantity 3 and value 15 when B is read, and B closes at end of data.
            While TB.EOF <> True
                vProduto_Anterior = TB("descricao_produto").Value
                vSoma_Quantidade = vSoma_Quantidade + TB("quantidade").Value
                vSoma_Valor = vSoma_Valor + TB("valor_total").Value
                ' The id kept is that of the group's last row. The product and family lookups use
                ' that id.
                vId_Produto_Valido = TB("id_produto").Value
                TB.MoveNext()
                If TB.EOF = False Then
                    vProduto_Atual = TB("descricao_produto").Value
                Else
                    vProduto_Atual = ""
                End If
                If vProduto_Anterior <> vProduto_Atual Then
                    ' Groups whose quantities sum to zero or less are not written, but their sums
                    ' are still reset below.
                    If vSoma_Quantidade > 0 Then
                        TBPESQ1 = New ADODB.Recordset
                        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' The product row supplies the active flag, the unit cost and the family
                        ' id.
                        TBPESQ1.Open("Select * from produto where id_produto = '" & vId_Produto_Valido & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ1.RecordCount > 0 Then
                            TBPESQ1.MoveFirst()
                            vProduto_Ativo = TBPESQ1("produto_ativo").Value
                            vValor_Custo = TBPESQ1("valor_custo").Value
                            ' vValor_Venda_Parcial collects sales (valor_total) and vValor_Custo_Parcial collects
                            ' cost (quantity × valor_custo). They only grow when the product row is
                            ' found. They are added before the active check, so they also count
                            ' products the grid leaves out when chk_incluir_inativos is off.
                            vValor_Venda_Parcial = vValor_Venda_Parcial + vSoma_Valor
                            vValor_Custo_Parcial = vValor_Custo_Parcial + (vSoma_Quantidade * vValor_Custo)
                            vValor_Qtde_Parcial = vValor_Qtde_Parcial + vSoma_Quantidade
                        End If
                        ' From here on, errors are skipped for the rest of the procedure, so a
                        ' failed family lookup or insert doesn't stop the search.
                        On Error Resume Next
                        TBPESQ2 = New ADODB.Recordset
                        TBPESQ2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' The family description is looked up through the product's id_familia and
                        ' stays "" when no family row is found.
                        TBPESQ2.Open("Select * from familia where id_familia = '" & TBPESQ1("id_familia").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        Dim vDescricao_Familia As String = ""
                        If TBPESQ2.RecordCount > 0 Then
                            TBPESQ2.MoveFirst()
                            vDescricao_Familia = TBPESQ2("descricao_familia").Value & ""
                        End If
                        ' With chk_incluir_inativos checked, every group is inserted. Otherwise
                        ' only products whose produto_ativo is "Sim" are inserted.
                        If chk_incluir_inativos.Checked = True Then
                            ' Numbers are written quoted, with commas swapped for dots, because
                            ' they are formatted under a comma-decimal culture. The stored values
                            ' are: valor_custo = quantity × unit cost, valor_venda = sales,
                            ' margem_lucro = sales − that cost, perc = 0 until filled below,
                            ' valor_imposto = sales × wAliquota_Imposto / 100, and valor_cartao =
                            ' sales × wTaxa_Cartao / 100. Example: sales of 200 with a rate of 5
                            ' gives tax of 10.
                            Conexao.Execute("insert into pesquisa_produto(id_produto,descricao_produto,quantidade,valor_custo, valor_venda,margem_lucro,perc,periodo,descricao_familia,valor_imposto,valor_cartao) values ('" & vId_Produto_Valido & "', '" & Sql_Texto(vProduto_Anterior) & "', '" & Replace(vSoma_Quantidade, ",", ".") & "', '" & Replace(vSoma_Quantidade * vValor_Custo, ",", ".") & "', '" & Replace(vSoma_Valor, ",", ".") & "','" & Replace(vSoma_Valor - (vValor_Custo * vSoma_Quantidade), ",", ".") & "', '0','Periodo de: " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " até " & Format(dt_data_final.Value, "dd/MM/yyyy") & "', '" & Sql_Texto(vDescricao_Familia) & "','" & Replace(vSoma_Valor * (wAliquota_Imposto / 100), ",", ".") & "'," & "'" & Replace(vSoma_Valor * (wTaxa_Cartao / 100), ",", ".") & "')")
                        Else
                            If vProduto_Ativo = "Sim" Then
                                Conexao.Execute("insert into pesquisa_produto(id_produto,descricao_produto,quantidade,valor_custo, valor_venda,margem_lucro,perc,periodo,descricao_familia,valor_imposto,valor_cartao) values ('" & vId_Produto_Valido & "', '" & Sql_Texto(vProduto_Anterior) & "', '" & Replace(vSoma_Quantidade, ",", ".") & "', '" & Replace(vSoma_Quantidade * vValor_Custo, ",", ".") & "', '" & Replace(vSoma_Valor, ",", ".") & "','" & Replace(vSoma_Valor - (vValor_Custo * vSoma_Quantidade), ",", ".") & "', '0','Periodo de: " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " até " & Format(dt_data_final.Value, "dd/MM/yyyy") & "', '" & Sql_Texto(vDescricao_Familia) & "','" & Replace(vSoma_Valor * (wAliquota_Imposto / 100), ",", ".") & "'," & "'" & Replace(vSoma_Valor * (wTaxa_Cartao / 100), ",", ".") & "')")
                            End If
                        End If
                    End If
                    ' The sums are reset after each closed group, inserted or not, so the next
                    ' product starts from zero.
                    vSoma_Quantidade = 0
                    vSoma_Valor = 0
                End If
            End While
        End If
        ' The labels take the partials gathered in the loop, formatted with two decimals.
        lbl_total_produto.Text = Format(vValor_Qtde_Parcial, "#0.00")
        lbl_custo.Text = Format(vValor_Custo_Parcial, "#0.00")
        lbl_venda.Text = Format(vValor_Venda_Parcial, "#0.00")
        ' Profit is sales minus cost. Example: 900 − 600 shows 300,00.
        lbl_lucro.Text = Format(vValor_Venda_Parcial - vValor_Custo_Parcial, "#0.00")

        'alimentar a percentual na tabela
        TBPESQ1 = New ADODB.Recordset
        ' This pass runs after all inserts because each share needs the final sales total.
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ1.Open("Select * from pesquisa_produto order by quantidade desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim vPercentual_enxergar As Object
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()
            While TBPESQ1.EOF <> True
                ' This is each product's share of vValor_Venda_Parcial in percent. Example: 150
                ' out of 900 gives 16,666..., stored with a dot.
                vPercentual_enxergar = (TBPESQ1("valor_venda").Value / vValor_Venda_Parcial) * 100
                ' The update matches on id and description, the pair each row was inserted with.
                Conexao.Execute("update pesquisa_produto set perc = '" & Replace(vPercentual_enxergar, ",", ".") & "' where id_produto = '" & TBPESQ1("id_produto").Value & "' and descricao_produto = '" & Sql_Texto(TBPESQ1("descricao_produto").Value) & "'")
                TBPESQ1.MoveNext()
            End While
        End If

        'alimentar o relatório padrão
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The grid is ordered by quantity descending, or by family and then quantity when family
        ' printing is on. The second order keeps each family's rows together, which the grouping
        ' in ImpRel1_PrintPage relies on.
        If chk_imprimir_familia_x_produto.Checked = False Then
            TBPESQ1.Open("Select * from pesquisa_produto order by quantidade desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TBPESQ1.Open("Select * from pesquisa_produto order by descricao_familia asc, quantidade desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()
            While TBPESQ1.EOF <> True
                ' Under Resume Next, a cell whose value fails to compute is left empty, and the
                ' row is still added.
                On Error Resume Next
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                ' The grid cells hold formatted strings, not numbers. The sums below and the
                ' printout convert them back.
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                ' Column 9 is sales per unit. Columns 10 and 11 divide sales by the people and
                ' attendance counts set earlier in bt_pesquisar_Click. Example: sales of 90 over
                ' 30 units gives 3,00.
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                ' Column 12 carries the family description that ImpRel1_PrintPage compares to find
                ' group breaks.
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
        'Carregar o valor imposto e cartao
        Dim vValor_Medio As Double
        Dim vSoma_Medio As Double = 0
        lbl_valor_imposto.Text = "0,00"
        lbl_valor_cartao.Text = "0,00"
        ' The tax and card totals are rebuilt from grid columns 7 and 8, so they cover only the
        ' rows that reached the grid.
        For vContador As Integer = 0 To dbg_pesquisa.RowCount - 1
            vSoma_Medio = vSoma_Medio + dbg_pesquisa.Rows(vContador).Cells(2).Value
            ' Each pass parses the label back with CDbl and adds the grid's text cell, so the
            ' running sum lives in the label.
            lbl_valor_imposto.Text = Format(CDbl(lbl_valor_imposto.Text) + dbg_pesquisa.Rows(vContador).Cells(7).Value, "#0.00")
            lbl_valor_cartao.Text = Format(CDbl(lbl_valor_cartao.Text) + dbg_pesquisa.Rows(vContador).Cells(8).Value, "#0.00")
        Next
        ' Average price per unit is lbl_venda divided by the quantity summed with it. Example: 900
        ' in sales over 150 units gives 6.00. "Currency" adds the current culture's currency
        ' symbol.
        lbl_valor_medio_produto.Text = Format(CDbl(lbl_venda.Text) / vValor_Qtde_Parcial, "Currency")

    End Sub

    ''' <summary>
    ''' A product-first variant of the search. It walks produto rows in the description range and
    ''' runs one comanda_b query per product to sum quantity and value. It does this twice: first
    ''' for the totals in the labels, then to insert rows whose perc is measured against lbl_venda.
    ''' It writes no family, tax or card columns.
    ''' </summary>
    Private Sub Realizar_Pesquisa_Old()
        lbl_venda.Text = "0,00"
        lbl_custo.Text = "0,00"
        lbl_lucro.Text = "0,00"
        lbl_total_produto.Text = "0,00"
        Dim vSoma_Valor_Parcial As Double = 0
        Dim vSoma_Custo_Parcial As Double = 0
        Dim vSoma_Lucro_Parcial As Double = 0
        Dim vSoma_Qtde_Parcial As Double = 0

        Conexao.Execute("delete from pesquisa_produto")
        dbg_pesquisa.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Inactive products are included only when there is no family filter and
        ' chk_incluir_inativos is checked.
        If txt_id_familia.Text = "" Then
            If chk_incluir_inativos.Checked = False Then
                TB.Open("Select * from produto where descricao >= '" & Sql_Texto(cmb_produto_inicial.Text) & "' and descricao <= '" & Sql_Texto(cmb_produto_final.Text) & "' and produto_ativo = 'Sim'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                TB.Open("Select * from produto where descricao >= '" & Sql_Texto(cmb_produto_inicial.Text) & "' and descricao <= '" & Sql_Texto(cmb_produto_final.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        Else
            TB.Open("Select * from produto where descricao >= '" & Sql_Texto(cmb_produto_inicial.Text) & "' and descricao <= '" & Sql_Texto(cmb_produto_final.Text) & "' and produto_ativo = 'Sim' and id_familia = '" & Sql_Texto(txt_id_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF <> True
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from comanda_b where id_produto = '" & TB("id_produto").Value & "' and  data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    vSoma_Quantidade = 0
                    vValor_Custo = 0
                    vValor_Custo = TB("valor_custo").Value
                    vSoma_Valor = 0
                    While TBPESQ.EOF <> True
                        vSoma_Quantidade = vSoma_Quantidade + TBPESQ("quantidade").Value
                        vSoma_Valor = vSoma_Valor + TBPESQ("valor_total").Value
                        TBPESQ.MoveNext()
                    End While
                    If vSoma_Quantidade > 0 Then

                        vSoma_Custo_Parcial = vSoma_Custo_Parcial + (vSoma_Quantidade * vValor_Custo)
                        vSoma_Valor_Parcial = vSoma_Valor_Parcial + vSoma_Valor
                        ' Profit is recomputed from the running totals after each product, so the
                        ' final value is total sales minus total cost.
                        vSoma_Lucro_Parcial = vSoma_Valor_Parcial - vSoma_Custo_Parcial
                        vSoma_Qtde_Parcial = vSoma_Qtde_Parcial + vSoma_Quantidade

                    End If
                End If
                TB.MoveNext()

            End While
            lbl_custo.Text = Format(vSoma_Custo_Parcial, "#0.00")
            lbl_venda.Text = Format(vSoma_Valor_Parcial, "#0.00")
            lbl_lucro.Text = Format(vSoma_Lucro_Parcial, "#0.00")
            lbl_total_produto.Text = Format(vSoma_Qtde_Parcial, "#0.00")
            lbl_mensagem.Text = "Aguarde .... Gerando Pesquisa."
            'grava pesquisa detalhada
            TB.MoveFirst()
            While TB.EOF <> True
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPESQ.Open("Select * from comanda_b where id_produto = '" & TB("id_produto").Value & "'  and data_emissao >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_emissao <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    vSoma_Quantidade = 0
                    vValor_Custo = 0
                    vValor_Custo = TB("valor_custo").Value
                    vSoma_Valor = 0
                    While TBPESQ.EOF <> True
                        vSoma_Quantidade = vSoma_Quantidade + TBPESQ("quantidade").Value
                        vSoma_Valor = vSoma_Valor + TBPESQ("valor_total").Value
                        TBPESQ.MoveNext()
                    End While
                    If vSoma_Quantidade > 0 Then
                        Dim vPercentual As Double
                        ' The percentage parses lbl_venda's text back into a number, so it depends
                        ' on the first pass having set that label.
                        vPercentual = vSoma_Valor / lbl_venda.Text * 100


                        Conexao.Execute("insert into pesquisa_produto(id_produto,descricao_produto,quantidade,valor_custo, valor_venda,margem_lucro,perc,periodo) values ('" & TB("id_produto").Value & "', '" & Sql_Texto(TB("descricao").Value) & "', " & "'" & Replace(vSoma_Quantidade, ",", ".") & "', '" & Replace(vSoma_Quantidade * vValor_Custo, ",", ".") & "', " & "'" & Replace(vSoma_Valor, ",", ".") & "','" & Replace(vSoma_Valor - (vValor_Custo * vSoma_Quantidade), ",", ".") & "','" & Replace(vPercentual, ",", ".") & "','Periodo de: " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " até " & Format(dt_data_final.Value, "dd/MM/yyyy") & "')")

                    End If


                End If

                TB.MoveNext()

            End While
            TBPESQ1 = New ADODB.Recordset
            TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The grid is loaded by quantity descending, with the same cell layout as
            ' Realizar_Pesquisa except column 12.
            TBPESQ1.Open("Select * from pesquisa_produto order by quantidade desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim vRowNew As DataGridViewRow
            If TBPESQ1.RecordCount > 0 Then
                TBPESQ1.MoveFirst()

                While TBPESQ1.EOF <> True
                    vRowNew = New DataGridViewRow
                    vRowNew.CreateCells(dbg_pesquisa)
                    vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                    vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                    vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                    vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                    vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                    vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                    vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                    vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                    vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                    vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                    vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                    vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                    dbg_pesquisa.Rows.Add(vRowNew)
                    TBPESQ1.MoveNext()
                End While
            End If
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Assigning the WithEvents field attaches ImpRel1_PrintPage to the new document. With
        ' default settings it prints to the system default printer.
        ImpRel1 = New PrintDocument()
        ' Setting vLinhaImp to 0 makes the first PrintPage call reset the report total, the family
        ' partials and the current family.
        vLinhaImp = 0

        ' Print calls the PrintPage handler once per page until it sets HasMorePages to False, and
        ' only then returns.
        ImpRel1.Print()

    End Sub

    ''' <summary>
    ''' Turns the chosen family name into txt_id_familia, which Realizar_Pesquisa uses as its
    ''' filter. Only a name that matches changes the id, and an empty box clears it.
    ''' </summary>
    Private Sub cmb_nome_familia_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_familia.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia where descricao_familia = '" & Sql_Texto(cmb_nome_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_id_familia.Text = TB("id_familia").Value
        ElseIf cmb_nome_familia.Text = "" Then
            txt_id_familia.Text = ""
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Each click flips the caption between "Código &lt;" and "Código &gt;". It reloads ascending
    ''' when the caption was "&lt;" and descending when it was "&gt;". The grid is rebuilt from
    ''' pesquisa_produto, so it always reflects the last search.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button2.Text = "Código <" Then
            Button2.Text = "Código >"
            TBPESQ1.Open("Select * from pesquisa_produto order by id_produto asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button2.Text = "Código >" Then
                Button2.Text = "Código <"
                TBPESQ1.Open("Select * from pesquisa_produto order by id_produto desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                ' The cell layout matches Realizar_Pesquisa. Columns 10 and 11 use the count
                ' labels' current values.
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' Works like the code-order toggle, using "Produto &lt;" and "Produto &gt;" and sorting by
    ''' description.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button3.Text = "Produto <" Then
            Button3.Text = "Produto >"
            TBPESQ1.Open("Select * from pesquisa_produto order by descricao_produto asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button3.Text = "Produto >" Then
                Button3.Text = "Produto <"
                TBPESQ1.Open("Select * from pesquisa_produto order by descricao_produto desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' Same toggle on quantidade: "Qtde &lt;" reloads ascending, "Qtde &gt;" reloads descending.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button4.Text = "Qtde <" Then
            Button4.Text = "Qtde >"
            TBPESQ1.Open("Select * from pesquisa_produto order by quantidade asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button4.Text = "Qtde >" Then
                Button4.Text = "Qtde <"
                TBPESQ1.Open("Select * from pesquisa_produto order by quantidade desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' valor_custo holds the total cost as inserted (quantity × unit cost), so this sorts by total
    ''' cost, not by unit cost.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button5.Text = "Vlr.Ttl.Custo <" Then
            Button5.Text = "Vlr.Ttl.Custo >"
            TBPESQ1.Open("Select * from pesquisa_produto order by valor_custo asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button5.Text = "Vlr.Ttl.Custo >" Then
                Button5.Text = "Vlr.Ttl.Custo <"
                TBPESQ1.Open("Select * from pesquisa_produto order by valor_custo desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' Same toggle on valor_venda, the summed sales of each product in the range.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button6.Text = "Vlr.Ttl.Venda <" Then
            Button6.Text = "Vlr.Ttl.Venda >"
            TBPESQ1.Open("Select * from pesquisa_produto order by valor_venda asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button6.Text = "Vlr.Ttl.Venda >" Then
                Button6.Text = "Vlr.Ttl.Venda <"
                TBPESQ1.Open("Select * from pesquisa_produto order by valor_venda desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' margem_lucro was stored as sales minus total cost, which is the same figure shown in grid
    ''' column 5.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button7.Text = "Margem <" Then
            Button7.Text = "Margem >"
            TBPESQ1.Open("Select * from pesquisa_produto order by margem_lucro asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button7.Text = "Margem >" Then
                Button7.Text = "Margem <"
                TBPESQ1.Open("Select * from pesquisa_produto order by margem_lucro desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    ''' <summary>
    ''' Same toggle on perc, each product's share of total sales filled in by Realizar_Pesquisa.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        dbg_pesquisa.Rows.Clear()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If Button8.Text = "Perc <" Then
            Button8.Text = "Perc >"
            TBPESQ1.Open("Select * from pesquisa_produto order by perc asc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            If Button8.Text = "Perc >" Then
                Button8.Text = "Perc <"
                TBPESQ1.Open("Select * from pesquisa_produto order by perc desc", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        Dim vRowNew As DataGridViewRow
        If TBPESQ1.RecordCount > 0 Then
            TBPESQ1.MoveFirst()

            While TBPESQ1.EOF <> True
                vRowNew = New DataGridViewRow
                vRowNew.CreateCells(dbg_pesquisa)
                vRowNew.Cells(0).Value = TBPESQ1("id_produto").Value
                vRowNew.Cells(1).Value = TBPESQ1("descricao_produto").Value
                vRowNew.Cells(2).Value = Format(TBPESQ1("quantidade").Value, "##0.00")
                vRowNew.Cells(3).Value = Format(TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(4).Value = Format(TBPESQ1("valor_venda").Value, "##0.00")
                vRowNew.Cells(5).Value = Format(TBPESQ1("valor_venda").Value - TBPESQ1("valor_custo").Value, "##0.00")
                vRowNew.Cells(6).Value = Format(TBPESQ1("perc").Value, "##0.00")
                vRowNew.Cells(7).Value = Format(TBPESQ1("valor_imposto").Value, "#0.00")
                vRowNew.Cells(8).Value = Format(TBPESQ1("valor_cartao").Value, "#0.00")
                vRowNew.Cells(9).Value = Format(TBPESQ1("valor_venda").Value / TBPESQ1("quantidade").Value, "#0.00")
                vRowNew.Cells(10).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_pessoas.Text), "#0.00")
                vRowNew.Cells(11).Value = Format(TBPESQ1("valor_venda").Value / CDbl(lbl_quantidade_atendimento.Text), "#0.00")
                vRowNew.Cells(12).Value = TBPESQ1("descricao_familia").Value
                dbg_pesquisa.Rows.Add(vRowNew)
                TBPESQ1.MoveNext()

            End While
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Shows the default instance of that form. Clicking again while it is open reuses the same
        ' instance.
        frm_pesq_resumo_produtos_vendidos_mostra.Show()
    End Sub

    Private Sub cmb_nome_familia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_familia.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal. Null or Nothing becomes "" through the &amp;
    ''' "", backslashes are doubled for engines that treat them as escapes, and each quote is
    ''' doubled. Example: "Pão d'água" becomes "Pão d''água".
    ''' </summary>
    Private Function Sql_Texto(ByVal vTexto As Object) As String
        Return Replace(Replace(vTexto & "", "\", "\\"), "'", "''")
    End Function
End Class
