' Lists rows of the itens_excluidos table in a grid, filtered by a user id range and by deletion
' date, and can report the grid as printed pages or as a text file. Rotina_Atualizar_Grid fills
' the twelve grid columns and keeps a running total in txt_valor_cancelado. Both reports read the
' grid rather than the database, so a search must run before printing. Button1_Click and
' ImpRel1_PrintPage share vLinhaImp to carry the next row from page to page. Each report starts
' with the razao_social of the first empresa record as a heading.
Imports ADODB
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Public Class frm_pesq_itens_excluidos
    ''' <summary>
    ''' Print document for the paged report; being WithEvents, a new instance gets the PrintPage
    ''' handler below attached when it is assigned.
    ''' </summary>
    Private WithEvents ImpRel1 As PrintDocument
    ''' <summary>
    ''' Index of the first grid row to print on the next page; it is 0 for a new print job and after
    ''' the total has been drawn.
    ''' </summary>
    Private vLinhaImp As Integer

    ''' <summary>
    ''' Draws one page: the page frame, the company name, the report headers and the date range,
    ''' then as many grid items as fit from vLinhaImp onward, and the total only on the last page.
    ''' It sets HasMorePages so that PrintDocument calls it again for each further page.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles ImpRel1.PrintPage
        Dim fonte3 As New Font("Arial", 12, FontStyle.Bold)
        Dim fonte As New Font("Arial", 8, FontStyle.Regular)
        Dim yByte As Single
        Dim xByte As Single
        Dim ByteArea As RectangleF
        Dim ByteLargura As Single
        Dim ByteAltura As Single
        Dim ByteStart As Single
        Dim ByteCaneta As Pen

        ByteStart = e.MarginBounds.Left
        xByte = 0
        yByte = 0
        ByteLargura = 280
        ByteAltura = 125

        ' In argument order these are x = 0, y = 0, width 280 and height 125.
        ByteArea = New RectangleF(xByte, yByte, ByteLargura, ByteAltura)
        ByteCaneta = New Pen(Color.Black)

        e.Graphics.DrawRectangle(ByteCaneta, xByte, yByte, ByteLargura, ByteAltura)

        ' The empresa table is opened again on every page, so each page repeats the company
        ' heading.
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, fonte3, Brushes.Black, 3, 5, New StringFormat())
        End If
        TBPESQ.Close()
        e.Graphics.DrawString("ITENS EXCLUIDOS", fonte, Brushes.Black, 3, 30, New StringFormat())
        ' "HH" is the 24-hour clock, so 15:10 prints as 15:10.
        e.Graphics.DrawString("Data: " & Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"), fonte, Brushes.Black, 3, 55, New StringFormat())
        e.Graphics.DrawString("Data Inicial " & dt_data_inicial.Value, fonte, Brushes.Black, 3, 85, New StringFormat())
        e.Graphics.DrawString("Data Final " & dt_data_final.Value, fonte, Brushes.Black, 3, 110, New StringFormat())
        e.Graphics.DrawString("Produto                   Qtde Referencia", fonte, Brushes.Black, 3, 135, New StringFormat())
        e.Graphics.DrawString("Dt.Exc.  - Hr.Exc - Id.Caixa - Id.Usuario", fonte, Brushes.Black, 3, 160, New StringFormat())
        ' Current y position below the fixed headers; each item takes two text lines, 25 and then
        ' 35 units apart, so 60 in all.
        Dim pl As Integer = 185
        Dim vMaisPaginas As Boolean = False
        ' Example: with MarginBounds.Bottom at 1000, items start at 185, 245 and so on up to 905,
        ' and the next would end at 1025, so thirteen items fit. The X > vLinhaImp test always
        ' lets a page print at least its first item, so paging keeps moving forward.
        For X As Integer = vLinhaImp To Me.dbg_itens_excluidos.RowCount - 1
            ' An item that would run past the bottom margin starts the next page.
            If X > vLinhaImp AndAlso pl + 60 > e.MarginBounds.Bottom Then
                vLinhaImp = X
                vMaisPaginas = True
                Exit For
            End If
            ' If a cell is Nothing, its ToString fails and that DrawString is skipped, but pl
            ' still advances, so the layout stays the same.
            On Error Resume Next
            ' First line: the description from column 4, cut to 22 characters and padded to 22,
            ' then the quantity padded to 6 and the reference padded to 10.
            e.Graphics.DrawString(Mid(Me.dbg_itens_excluidos.Rows(X).Cells(4).Value, 1, 22).ToString.PadRight(22, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(3).Value.ToString.PadLeft(6, " "c) _
            & " " & Me.dbg_itens_excluidos.Rows(X).Cells(8).Value.ToString.PadLeft(10, " "c), fonte, Brushes.Black, 3, pl, New StringFormat())
            pl = pl + 25
            ' Second line: the deletion date from column 2, the time from column 7, the register
            ' from column 1 and the user from column 0.
            e.Graphics.DrawString(Mid(Me.dbg_itens_excluidos.Rows(X).Cells(2).Value, 1, 10).ToString.PadRight(10, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(7).Value.ToString.PadLeft(5, " "c) _
             & " " & Me.dbg_itens_excluidos.Rows(X).Cells(1).Value.ToString.PadLeft(6, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(0).Value.ToString.PadLeft(6, " "c), fonte, Brushes.Black, 3, pl, New StringFormat())
            pl = pl + 35
        Next
        ' All items are done, but the bold total would not fit below them. vLinhaImp is set to
        ' RowCount, so on the next page the loop runs zero times and only the headers and the
        ' total are printed. The pl > 185 test keeps a page that holds no items from doing this
        ' again.
        If Not vMaisPaginas AndAlso pl > 185 AndAlso pl + fonte3.GetHeight(e.Graphics) > e.MarginBounds.Bottom Then
            vLinhaImp = Me.dbg_itens_excluidos.RowCount
            vMaisPaginas = True
        End If
        If Not vMaisPaginas Then
            ' The printed total is the text box value. The text report (Imprimir_Itens_Excluidos) sums column 6 again
            ' instead.
            e.Graphics.DrawString("Total............................" & txt_valor_cancelado.Text, fonte3, Brushes.Black, 3, pl, New StringFormat())
            ' Resets so that a later print job of the same grid starts at the first row.
            vLinhaImp = 0
        End If
        ' Another page is requested while items or the total remain.
        e.HasMorePages = vMaisPaginas
        ' The pen and fonts are created on each page and disposed here, once that page is drawn.
        ByteCaneta.Dispose()
        fonte.Dispose()
        fonte3.Dispose()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Atualizar_Grid()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from itens_excluidos. The user range is filtered in SQL and the date range
    ''' in code, and only the rows kept add to the total.
    ''' </summary>
    Private Sub Rotina_Atualizar_Grid()
        ' An empty range is widened to the bounds "0" and "ZZ", so that the text comparison in the
        ' query still has two values.
        If txt_usuario_inicial.Text = "" Then txt_usuario_inicial.Text = "0"
        If txt_usuario_final.Text = "" Then txt_usuario_final.Text = "ZZ"
        ' The total restarts for each search; it is kept as text and read back with CDbl on each
        ' added row.
        txt_valor_cancelado.Text = "0,00"
        dbg_itens_excluidos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        ' The ? placeholders are bound by position, so the start bound must be appended before the
        ' end bound.
        Cmd.CommandText = "Select * from itens_excluidos where id_usuario >= ? and id_usuario <= ?"
        ' An adVarChar parameter needs a size; Math.Max keeps it at least 1, and otherwise the
        ' size is the length of the text.
        Cmd.Parameters.Append(Cmd.CreateParameter("usuario_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_usuario_inicial.Text)), txt_usuario_inicial.Text))
        Cmd.Parameters.Append(Cmd.CreateParameter("usuario_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_usuario_final.Text)), txt_usuario_final.Text))
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim NewRow As New DataGridViewRow()
                Dim vNoPeriodo As Boolean = False
                ' If the comparison raises an error, the assignment is skipped and vNoPeriodo
                ' stays False, so that record is left out.
                On Error Resume Next
                ' The stored date is compared with both picker dates, each formatted as
                ' "dd-MM-yyyy" text, and both limits are inclusive.
                vNoPeriodo = TB.Fields("data_exclusao").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields("data_exclusao").Value <= Format(dt_data_final.Value, "dd-MM-yyyy")
                If vNoPeriodo Then
                    NewRow.CreateCells(dbg_itens_excluidos)
                    NewRow.Cells(0).Value = TB.Fields("id_usuario").Value
                    NewRow.Cells(1).Value = TB.Fields("id_caixa").Value
                    ' Columns 2, 5 and 6 hold formatted text, not numbers. The text report later
                    ' reads column 6 back with CDbl.
                    NewRow.Cells(2).Value = Format(TB.Fields("data_exclusao").Value, "dd/MM/yyyy")
                    NewRow.Cells(3).Value = TB.Fields("quantidade").Value
                    NewRow.Cells(4).Value = TB.Fields("descricao_produto").Value
                    NewRow.Cells(5).Value = Format(TB.Fields("valor_unitario").Value, "##0.00")
                    NewRow.Cells(6).Value = Format(TB.Fields("valor_total").Value, "##0.00")
                    NewRow.Cells(7).Value = TB.Fields("hora_exclusao").Value
                    NewRow.Cells(8).Value = TB.Fields("id_referencia").Value
                    NewRow.Cells(9).Value = TB.Fields("turno").Value
                    NewRow.Cells(10).Value = TB.Fields("motivo_cancelamento").Value
                    NewRow.Cells(11).Value = TB.Fields("id_usuario_garcom").Value
                    dbg_itens_excluidos.Rows.Add(NewRow)
                    ' Adds valor_total to the parsed current total and formats it again as
                    ' currency, so the box holds the total of the rows shown.
                    txt_valor_cancelado.Text = Format(CDbl(txt_valor_cancelado.Text) + TB.Fields("valor_total").Value, "currency")
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub frm_pesq_itens_excluidos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Atualizar_Grid()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_itens_excluidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header colours set through HeaderCell.Style only take effect once visual styles for
        ' headers are turned off.
        dbg_itens_excluidos.EnableHeadersVisualStyles = False
        dbg_itens_excluidos.Columns.Item(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(0).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(1).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(3).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(4).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(5).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(6).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(7).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(8).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(8).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(9).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(9).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(10).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(10).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.Columns.Item(11).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_excluidos.Columns.Item(11).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_excluidos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Call Carregar_Caixa()
    End Sub
    Private Sub Carregar_Caixa()
        ' The combo box lists whatever lerArquivoCaixa returns for that file. Its selected text
        ' later serves as the destination path in Imprimir_Itens_Excluidos.
        cmb_impressora.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")
    End Sub
    ''' <summary>
    ''' Writes the grid as a text report to a timestamped file under c:\MidaLin\Comandas, then
    ''' copies that file to the path chosen in cmb_impressora.
    ''' </summary>
    Private Sub Imprimir_Itens_Excluidos()
        Dim Arq2 As StreamWriter
        ' "hh" is the 12-hour clock, so a file made at 15:10:05 gets 031005 in its name.
        Dim VNomeArq As Object = Format(Now, "ddMMyyyyhhmmss") & "ITENSEXCLU.txt"
        Arq2 = File.CreateText("c:\MidaLin\Comandas\" & VNomeArq)
        Arq2.WriteLine()
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            Arq2.WriteLine(TBPESQ.Fields("razao_social").Value)
        End If
        TBPESQ.Close()
        Arq2.WriteLine("-----RELACAO DE PRODUTOS EXCLUIDOS----")
        Arq2.WriteLine("Data:" & Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"))
        Arq2.WriteLine("------------------------------------------")
        Arq2.WriteLine("Data Inicial " & dt_data_inicial.Value)
        Arq2.WriteLine("Data Final   " & dt_data_final.Value)
        Arq2.WriteLine()
        Arq2.WriteLine("Produto                   Qtde Referencia")
        Arq2.WriteLine("Dt.Exc.  - Hr.Exc - Id.Caixa - Id.Usuario")
        ' The total restarts at zero and is summed from the grid rows.
        vSoma_Valor = 0.00
        For X As Integer = 0 To Me.dbg_itens_excluidos.RowCount - 1
            On Error Resume Next
            Arq2.WriteLine(Mid(Me.dbg_itens_excluidos.Rows(X).Cells(4).Value, 1, 22).ToString.PadRight(22, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(3).Value.ToString.PadLeft(6, " "c) _
            & " " & Me.dbg_itens_excluidos.Rows(X).Cells(8).Value.ToString.PadLeft(10, " "c))
            Arq2.WriteLine(Mid(Me.dbg_itens_excluidos.Rows(X).Cells(2).Value, 1, 10).ToString.PadRight(10, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(7).Value.ToString.PadLeft(5, " "c) _
             & " " & Me.dbg_itens_excluidos.Rows(X).Cells(1).Value.ToString.PadLeft(6, " "c) & " " & Me.dbg_itens_excluidos.Rows(X).Cells(0).Value.ToString.PadLeft(6, " "c))
            Arq2.WriteLine()
            ' Column 6 holds text formatted as "##0.00" by Rotina_Atualizar_Grid, and CDbl reads it back here.
            vSoma_Valor = vSoma_Valor + CDbl(Me.dbg_itens_excluidos.Rows(X).Cells(6).Value)
        Next
        Arq2.WriteLine("-----------------------------------------")
        ' The sum is formatted with two decimals and padded to 8 characters, so 12.5 prints as "
        ' 12.50".
        Arq2.WriteLine("Total............................" & Format(vSoma_Valor, "##0.00").PadLeft(8, " "c))
        Arq2.WriteLine()
        Arq2.WriteLine()
        Arq2.WriteLine()
        Arq2.WriteLine()
        Arq2.WriteLine()
        Arq2.WriteLine()
        Arq2.WriteLine()
        ' The writer must be closed before the copy, so that all buffered text is in the file.
        Arq2.Close()
        ' The last argument, True, overwrites an existing file at the destination.
        File.Copy("c:\MidaLin\Comandas\" & VNomeArq, cmb_impressora.Text, True)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Assigning a WithEvents field attaches the Handles ImpRel1.PrintPage handler, so Print
        ' runs ImpRel1_PrintPage.
        ImpRel1 = New PrintDocument
        ' Makes each new print job start at the first grid row, whatever an earlier job left in
        ' vLinhaImp.
        vLinhaImp = 0
        ImpRel1.Print()
    End Sub


End Class
