' Searches comandas by emission date, shows one comanda's items, and reprints either the list or a
' second copy of a bill. A search fills dbg_comandas and two total boxes. Double-clicking a row
' copies its reference, total, comanda id and column-7 value into shared variables (vPesquisa1,
' vValor, vPesquisa2, vPesquisa3), loads its items into dbg_itens_comanda and sets vCODIGOMESA.
' Every second-copy output reads those variables and that item grid, so a row must be
' double-clicked first. Printing either writes a text file and copies it to the destination in
' cmb_impressora_caixa, or draws one of three PrintDocument pages at fixed coordinates.
Imports ADODB

Public Class frm_pesq_relacao_comandas

    ''' <summary>
    ''' Y cursor, in page units, for the next line drawn by ImpRel3_PrintPage; it is reset to 0 at
    ''' the start of every page and only grows as lines are added.
    ''' </summary>
    Dim vContador_linha As Integer

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each backslash and each
    ''' single quote, so O'Neil becomes O''Neil and a\b becomes a\\b. Every query here that embeds a
    ''' form or shared value goes through it.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Resets the running total first, because the search adds each matching amount to the
        ' number already in this box.
        txt_total.Text = "0,00"
        Rotina_Pesquisa_Comandas()
    End Sub

    ''' <summary>
    ''' Reads the whole comanda_a table through the shared TB recordset and keeps only rows whose
    ''' data_emissao lies between the two pickers, filtering row by row on the client rather than in
    ''' SQL. When the table has no rows nothing is touched, so the grid and txt_valor_total keep
    ''' what the previous search left.
    ''' </summary>
    Private Sub Rotina_Pesquisa_Comandas()
        TB = New Recordset
        ' A client-side cursor makes RecordCount available before the loop, which the empty-table
        ' check below depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_a", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            vSoma_Mesa = 0
            txt_valor_total.Text = "0,00"

            dbg_comandas.Rows.Clear()

            Do While TB.EOF <> True

                ' From here on a failing statement is skipped instead of stopping the search.
                ' Because vNoPeriodo is reinitialised to False on every pass, a row whose date
                ' comparison raises an error is left out of the grid and the totals.
                On Error Resume Next
                Dim vNoPeriodo As Boolean = False
                ' Both bounds are inclusive, and the picker dates are turned into "dd-MM-yyyy"
                ' text before being compared with the field value.
                vNoPeriodo = TB.Fields("data_emissao").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") _
                   And TB.Fields("data_emissao").Value <= Format(dt_data_final.Value, "dd-MM-yyyy")
                If vNoPeriodo Then

                    Dim row As New DataGridViewRow()
                    row.CreateCells(dbg_comandas)
                    ' Columns 0, 2, 5 and 7 are read back on double-click and columns 0 to 2 by
                    ' ImpRel1_PrintPage, so this column order must stay in step with those
                    ' methods.
                    row.Cells(0).Value = (TB.Fields("id_referencia").Value)
                    row.Cells(1).Value = (Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy"))

                    ' "##0.00" always gives two decimals and at least one integer digit: 7.5 shows
                    ' as 7.50 and 0.5 as 0.50.
                    row.Cells(2).Value = (Format(TB.Fields("valor").Value, "##0.00"))
                    ' The box text is converted back to a number, the row's valor is added and the
                    ' result is written back, so the box shows the running sum after each added
                    ' row.
                    txt_total.Text = Format(CType(txt_total.Text, Double) + TB.Fields("valor").Value, "#0.00")

                    row.Cells(3).Value = TB.Fields("id_caixa").Value
                    row.Cells(4).Value = TB.Fields("pago").Value
                    row.Cells(5).Value = TB.Fields("id_comanda").Value
                    row.Cells(6).Value = TB.Fields("turno").Value
                    row.Cells(7).Value = TB.Fields("hora_abertura").Value

                    ' A second accumulator of the same amounts, kept as a number rather than box
                    ' text; it becomes txt_valor_total after the loop.
                    vSoma_Mesa = vSoma_Mesa + TB.Fields("valor").Value

                    dbg_comandas.Rows.Add(row)
                End If

                ' MoveNext sits outside the If so every row, matching or not, advances the cursor;
                ' inside the If the loop would stop advancing at the first row outside the range.
                TB.MoveNext()
            Loop
            txt_valor_total.Text = Format(CType(vSoma_Mesa, Double), "##0.00")
        End If

    End Sub

    Private Sub frm_pesq_relacao_comandas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 here produces the text-file reprint, while the Imprimir button goes through PrintDocument.
        If e.KeyCode = Keys.F4 Then

            ' F4 runs the same search as the Pesquisar button, with the same reset of the running
            ' total.
            txt_total.Text = "0,00"
            Rotina_Pesquisa_Comandas()

        ElseIf e.KeyCode = Keys.F5 Then

            Imprimir_Segunda_Via_Comanda()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Builds a plain-text second copy of the selected comanda. comanda_b is read only for the
    ''' id_interno and id_referencia used in the file name; the printed items come from
    ''' dbg_itens_comanda and the total from vValor. The file is written under c:\MidaLin\Comandas,
    ''' closed, then copied to the destination in cmb_impressora_caixa.
    ''' </summary>
    Private Sub Imprimir_Segunda_Via_Comanda()

        If vPesquisa2 <> "" Then

            ' The handler is armed only inside this branch, so any failure while querying, writing
            ' or copying jumps to Erro_Segunda_Via and shows the error text instead of raising.
            On Error GoTo Erro_Segunda_Via

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("select * from comanda_b where id_comanda = '" & Texto_Sql(vPesquisa2) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' Both ids come from the first comanda_b row for this comanda and feed only the
                ' file name.
                vPesquisa = TB.Fields("id_interno").Value
                vPesquisa1 = TB.Fields("id_referencia").Value

                Dim arquivocomanda As System.IO.StreamWriter
                Const sufixo_arquivo = "CT.txt"
                Dim salvar_arquivo As String
                ' The name is the reference, then a day-month-year-hour-minute-second stamp with
                ' the hour on a 12-hour clock, then the internal id and "CT.txt".
                salvar_arquivo = vPesquisa1 + Format(Now, "ddMMyyyyhhmmss") + vPesquisa + sufixo_arquivo
                ' CreateText creates or overwrites the file. If the folder does not exist, the
                ' call fails and the error handler takes over.
                arquivocomanda = System.IO.File.CreateText("c:\MidaLin\Comandas\" & salvar_arquivo)

                TBPESQ = New Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                ' Only the first empresa row is used; when the table is empty the company line is
                ' left out and the rest still prints.
                TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()

                    arquivocomanda.WriteLine(TBPESQ.Fields("razao_social").Value)
                End If
                TBPESQ.Close()

                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine("------------ SEGUNDA VIA ----------------")
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine("COMANDA MESA/TELEFONE: " & vCODIGOMESA)
                ' "HH:mm" is a 24-hour time, as in ImpRel1.
                arquivocomanda.WriteLine("Data:" & Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"))
                arquivocomanda.WriteLine("-----------------------------------------")
                arquivocomanda.WriteLine("Qtde Produto             Vlr.Unit.  Total")

                ' vSoma_Valor is shared state; it is zeroed here so the subtotal counts only this
                ' grid's items.
                vSoma_Valor = 0

                For Linha As Integer = 0 To dbg_itens_comanda.RowCount - 1

                    ' The grid's empty row for a new entry is no item.
                    If dbg_itens_comanda.Rows(Linha).IsNewRow Then Continue For
                    Dim Col1 As String = dbg_itens_comanda.Rows(Linha).Cells(0).Value 'Quantidade
                    Dim Col2 As String = dbg_itens_comanda.Rows(Linha).Cells(1).Value 'Descrição
                    Dim Col3 As String = dbg_itens_comanda.Rows(Linha).Cells(2).Value 'Vlr.Unit
                    Dim Col4 As String = dbg_itens_comanda.Rows(Linha).Cells(3).Value 'Vlr.Total

                    ' Each row is 41 characters wide: the quantity is right-aligned in 4, then a
                    ' space; the description is cut to 23 and padded to 23; the unit price is
                    ' right-aligned in 6, then a space; the total is right-aligned in 6. For
                    ' quantity 2, unit 5 and total 10, the number fields read "   2", "  5.00" and
                    ' " 10.00". PadLeft never shortens text, so a wider value pushes later columns
                    ' right.
                    arquivocomanda.WriteLine(Col1.PadLeft(4, " ") & " " & Mid(Col2, 1, 23).PadRight(23, " ") & Format(CType(Col3, Double), "##0.00").PadLeft(6, " ") & " " & Format(CType(Col4, Double), "##0.00").PadLeft(6, " "))

                    ' Col4 is formatted text; adding it to the number converts it back implicitly
                    ' using the current culture's number format.
                    vSoma_Valor = vSoma_Valor + Col4

                    Col1 = ""
                    Col2 = ""
                    Col3 = ""
                    Col4 = ""
                Next

                arquivocomanda.WriteLine("-----------------------------------------")
                arquivocomanda.WriteLine("Subtotal........................." & Format(vSoma_Valor, "##0.00").PadLeft(8, " "))
                ' The waiter line is the comanda total minus the item subtotal. A total of 55 over
                ' items summing 50 prints 5 with two decimals. vValor holds the formatted total
                ' taken from the double-clicked row.
                arquivocomanda.WriteLine("Garcom..........................." & Format(CType(vValor - vSoma_Valor, Double), "##0.00").PadLeft(8, " "))
                arquivocomanda.WriteLine("Total............................" & Format(CType(vValor, Double), "##0.00").PadLeft(8, " "))
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                arquivocomanda.WriteLine()
                ' Close flushes the writer's buffer to disk; it has to come before File.Copy so
                ' that the copy holds the whole text.
                arquivocomanda.Close()

                ' Overwrite is allowed, so an existing file at the destination does not stop the
                ' copy. The destination is whatever text the combo currently holds.
                System.IO.File.Copy("c:\MidaLin\Comandas\" & salvar_arquivo, cmb_impressora_caixa.Text, True)
            End If
        Else
            MsgBox("Informe uma referencia para impressão da conta.", MsgBoxStyle.Information, "Informação.")
        End If

        ' Exit Sub keeps the normal path from falling through into the error label.
        Exit Sub

Erro_Segunda_Via:
        MsgBox("Não foi possível imprimir a segunda via: " & Err.Description, MsgBoxStyle.Critical, "Erro.")

    End Sub

    ''' <summary>
    ''' Loads the printer destinations, then styles both grids' headers. EnableHeadersVisualStyles
    ''' must be False for the header BackColor and ForeColor to take effect instead of the system
    ''' theme.
    ''' </summary>
    Private Sub frm_pesq_relacao_comandas_Load(sender As Object, e As EventArgs) Handles Me.Load
        Carregar_Caixa()

        dbg_comandas.EnableHeadersVisualStyles = False
        dbg_comandas.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_comandas.Columns(6).HeaderCell.Style.ForeColor = Color.White
        dbg_comandas.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_itens_comanda.EnableHeadersVisualStyles = False
        dbg_itens_comanda.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_comanda.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_comanda.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_comanda.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_comanda.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_itens_comanda.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_itens_comanda.Columns(5).HeaderCell.Style.ForeColor = Color.White

    End Sub

    Private Sub Carregar_Caixa()
        ' Binds the combo to whatever lerArquivoCaixa returns for c:\MidaLin\caixa.txt with a
        ' comma separator. The combo's text later becomes the File.Copy destination for the text
        ' reprint.
        cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selecting a comanda copies the current row's reference (column 0), total (2), comanda id (5)
    ''' and column 7 into vPesquisa1, vValor, vPesquisa2 and vPesquisa3. It then reloads
    ''' dbg_itens_comanda from comanda_b for that id. All three second-copy outputs depend on this
    ''' having run.
    ''' </summary>
    Private Sub dbg_comandas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_comandas.CellDoubleClick

        vPesquisa1 = dbg_comandas.Item(0, dbg_comandas.CurrentRow.Index).Value
        vPesquisa2 = dbg_comandas.Item(5, dbg_comandas.CurrentRow.Index).Value
        vPesquisa3 = dbg_comandas.Item(7, dbg_comandas.CurrentRow.Index).Value
        vValor = dbg_comandas.Item(2, dbg_comandas.CurrentRow.Index).Value

        ' The item grid is cleared even when the query returns nothing, so a comanda without items
        ' leaves it empty.
        dbg_itens_comanda.Rows.Clear()

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_b where id_comanda = '" & Texto_Sql(vPesquisa2) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF <> True

                Dim row As New DataGridViewRow()
                row.CreateCells(dbg_itens_comanda)
                row.Cells(0).Value = TB.Fields("quantidade").Value
                row.Cells(1).Value = TB.Fields("descricao_produto").Value
                row.Cells(2).Value = Format(TB.Fields("valor_unitario").Value, "##0.00")
                row.Cells(3).Value = Format(TB.Fields("valor_total").Value, "##0.00")
                row.Cells(4).Value = TB.Fields("id_comanda").Value
                row.Cells(5).Value = TB.Fields("id_usuario").Value
                row.Cells(6).Value = TB.Fields("horario_lcto").Value
                row.Cells(7).Value = TB.Fields("observacao").Value
                ' vCODIGOMESA is overwritten on each item, so it ends as the id_referencia of the
                ' last item row read. It keeps its previous value when the comanda has no items.
                vCODIGOMESA = TB.Fields("id_referencia").Value
                dbg_itens_comanda.Rows.Add(row)
                TB.MoveNext()

            Loop

        End If

    End Sub

    ''' <summary>
    ''' Picks one PrintDocument from the check boxes, checking the comanda list first. Each click
    ''' creates a new document and assigns it to a WithEvents field, which connects it to the
    ''' matching PrintPage handler. Print then sends it to the default printer and raises PrintPage.
    ''' </summary>
    Private Sub bt_imprimir_Click(sender As Object, e As EventArgs) Handles bt_imprimir.Click

        If chk_comandas.Checked = True Then

            ImpRel1 = New System.Drawing.Printing.PrintDocument()
            ImpRel1.Print()

        Else

            If chk_segunda_via.Checked = True Then

                ' A reference shorter than five characters uses the waiter-fee layout of ImpRel2.
                ' One of five or more uses ImpRel3, which looks the customer up by phone and adds
                ' a delivery-fee line. For example, "12" goes to ImpRel2 and "12345" to ImpRel3.
                If Len(vPesquisa1) < 5 Then

                    ImpRel2 = New System.Drawing.Printing.PrintDocument()
                    ImpRel2.Print()
                Else

                    ImpRel3 = New System.Drawing.Printing.PrintDocument()
                    ImpRel3.Print()

                End If

            Else

                MsgBox("Escolha um tipo de relatório para gerar a impressão.", MsgBoxStyle.Information, "Informação")

            End If

        End If

    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to whichever document is currently assigned
    ''' to each field.
    ''' </summary>
    Private WithEvents ImpRel1 As System.Drawing.Printing.PrintDocument
    Private WithEvents ImpRel2 As System.Drawing.Printing.PrintDocument
    Private WithEvents ImpRel3 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Draws one page: the company block, then the customer found by matching cliente.telefone_1 to
    ''' vCODIGOMESA, an optional pickup address from delivery, the items from dbg_itens_comanda, and
    ''' finally subtotal, delivery fee and total. Items and totals are drawn only when a customer
    ''' row is found; otherwise a message box appears and the page carries just the header.
    ''' </summary>
    Private Sub ImpRel3_PrintPage(ByVal sender As System.Object, ByVal e As _
   System.Drawing.Printing.PrintPageEventArgs) Handles ImpRel3.PrintPage

        ' Any failing statement is skipped and drawing continues, so a field that cannot be drawn
        ' leaves its line blank rather than aborting the page.
        On Error Resume Next

        vContador_linha = 0

        Dim Fonte1 As Font = New Font("Arial", 12, FontStyle.Bold)
        Dim Fonte2 As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim margemEsquerda As Single = e.MarginBounds.Left
        Dim esquerda As Single = 0
        Dim topo As Single = 0   ' upper margin
        Dim largura As Single = 280
        Dim altura As Single = 95
        Dim layoutRectangle As New RectangleF(esquerda, topo, largura, altura)
        Dim txpen As Pen = New Pen(Color.Black)

        ' Frames a 280 by 95 area around the company header, anchored at the page origin rather
        ' than at the margin.
        e.Graphics.DrawRectangle(txpen, esquerda, topo, largura, altura)

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, Fonte1, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString(TBPESQ.Fields("endereco").Value & ", " & TBPESQ.Fields("numero_predio").Value, Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString(TBPESQ.Fields("bairro").Value, Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString(TBPESQ.Fields("cidade").Value & " - " & TBPESQ.Fields("uf").Value, Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString("Telefone:   " & TBPESQ.Fields("telefone_1").Value & "/" & TBPESQ.Fields("telefone_2").Value, Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString("Data: " & Now, Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            vContador_linha += 30

        End If
        TBPESQ.Close()

        ' With an empresa row the header lines sit at y 0 to 75 and this title lands at 105;
        ' without one the title is drawn at y 0.
        e.Graphics.DrawString("SEGUNDA VIA DE CONTA", Fonte2, Brushes.Black, 3, vContador_linha, New StringFormat)
        vContador_linha += 25

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        ' The customer is matched by phone number, using the vCODIGOMESA left by the last item
        ' loaded on double-click.
        TBPESQ.Open("Select * From cliente where telefone_1 = '" & Texto_Sql(vCODIGOMESA) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            e.Graphics.DrawString("Telefone", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            e.Graphics.DrawString(vCODIGOMESA, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
            vContador_linha += 15

            e.Graphics.DrawString("Cliente", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
            e.Graphics.DrawString(Mid(TBPESQ.Fields("razao_social").Value, 1, 28), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
            vContador_linha += 15

            Dim Col8 As String = TBPESQ.Fields("endereco").Value & "," & TBPESQ.Fields("numero").Value

            If Col8 <> "" Then

                ' Address wrapping: up to 25 characters fit on one line; 26 to 79 are split into
                ' characters 1–25 and 26 onward; 80 or more draws no address line. A 40-character
                ' address prints as 25 and then 15 characters, 15 units apart.
                If Len(Col8) <= 25 Then

                    e.Graphics.DrawString("End.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                    e.Graphics.DrawString(Col8, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                    vContador_linha += 15

                Else

                    If Len(Col8) > 25 And Len(Col8) < 80 Then

                        e.Graphics.DrawString("End.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                        e.Graphics.DrawString(Mid(Col8, 1, 25), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                        vContador_linha += 15
                        e.Graphics.DrawString(Mid(Col8, 26, 56), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                        vContador_linha += 15

                    End If

                End If

                e.Graphics.DrawString("Bairro", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                e.Graphics.DrawString(TBPESQ.Fields("bairro").Value, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                vContador_linha += 15

                e.Graphics.DrawString("Comp", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                e.Graphics.DrawString(TBPESQ.Fields("complemento").Value, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                vContador_linha += 15

                e.Graphics.DrawString("Ref.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                Dim Col10 As String = TBPESQ.Fields("ponto_referencia").Value

                ' The reference point is drawn in 30-character pieces. The cursor does not advance
                ' after the last piece, only by the 30 added below.
                If Len(Col10) <= 30 Then

                    e.Graphics.DrawString(Mid(Col10, 1, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)

                Else

                    If Len(Col10) > 30 And Len(Col10) <= 60 Then

                        e.Graphics.DrawString(Mid(Col10, 1, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                        vContador_linha += 15
                        e.Graphics.DrawString(Mid(Col10, 31, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)

                    Else

                        ' A reference point longer than 60 characters is drawn as three
                        ' 30-character pieces. Anything after character 90 is not drawn.
                        If Len(Col10) > 60 Then

                            e.Graphics.DrawString(Mid(Col10, 1, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                            vContador_linha += 15
                            e.Graphics.DrawString(Mid(Col10, 31, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                            vContador_linha += 15
                            e.Graphics.DrawString(Mid(Col10, 61, 30).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)

                        End If

                    End If

                End If

                ' This gap sits inside the Col8 check, so it is added only when Col8 is not empty.
                vContador_linha += 30
            End If


            TBPESQ1 = New Recordset
            TBPESQ1.CursorLocation = CursorLocationEnum.adUseClient
            ' Pickup details come from the first delivery row for the same comanda id. A comanda
            ' with no delivery row goes straight to the item headings.
            TBPESQ1.Open("Select * From delivery where id_comanda = '" & Texto_Sql(vPesquisa2) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TBPESQ1.RecordCount > 0 Then
                TBPESQ1.MoveFirst()

                If TBPESQ1.Fields("txt_endereco_retira").Value <> "" Then

                    Dim Col11 As String = TBPESQ1.Fields("txt_endereco_retira").Value

                    e.Graphics.DrawString("LOCAL DE RETIRADA.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                    vContador_linha += 15

                    ' Same 25/80 wrapping as the customer address above.
                    If Len(Col11) <= 25 Then

                        e.Graphics.DrawString("End.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                        e.Graphics.DrawString(Col11, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                        vContador_linha += 15

                    Else

                        If Len(Col11) > 25 And Len(Col11) < 80 Then

                            e.Graphics.DrawString("End.", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                            e.Graphics.DrawString(Mid(Col11, 1, 25), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                            vContador_linha += 15
                            e.Graphics.DrawString(Mid(Col11, 26, 56), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                            vContador_linha += 15

                        End If

                    End If

                End If

                If TBPESQ1.Fields("cmb_bairro_retira").Value <> "" Then

                    Dim Col12 As String = TBPESQ1.Fields("cmb_bairro_retira").Value

                    e.Graphics.DrawString("Bairro", Fonte2, Brushes.Black, 0, vContador_linha, New StringFormat)
                    e.Graphics.DrawString(Col12, Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                    vContador_linha += 15

                End If

            End If
            TBPESQ1.Close()

            e.Graphics.DrawString("Qtde", Fonte2, Brushes.Black, 3, vContador_linha, New StringFormat)
            e.Graphics.DrawString("Ref", Fonte2, Brushes.Black, 33, vContador_linha, New StringFormat)
            e.Graphics.DrawString("Unit", Fonte2, Brushes.Black, 200, vContador_linha, New StringFormat)
            e.Graphics.DrawString("Valor", Fonte2, Brushes.Black, 235, vContador_linha, New StringFormat)

            vContador_linha += 15

            vSoma_Valor = 0

            For Linha As Integer = 0 To dbg_itens_comanda.RowCount - 1

                Dim Col1 As String = dbg_itens_comanda.Rows(Linha).Cells(0).Value 'Quantidade
                Dim Col2 As String = dbg_itens_comanda.Rows(Linha).Cells(1).Value 'Descrição
                Dim Col3 As String = dbg_itens_comanda.Rows(Linha).Cells(2).Value 'Vlr.Unit
                Dim Col4 As String = dbg_itens_comanda.Rows(Linha).Cells(3).Value 'Vlr.Total

                e.Graphics.DrawString(Col1, Fonte2, Brushes.Black, 3, vContador_linha, New StringFormat)

                ' A description of up to 25 characters takes one line, and one of 26 to 50 takes
                ' two, with unit and value drawn on the second. A longer description is not drawn,
                ' though its quantity and amounts are. A 30-character description shows 25
                ' characters, then 5 more 15 units lower.
                If Len(Col2) <= 25 Then

                    e.Graphics.DrawString(Mid(Col2, 1, 25).PadRight(25, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)

                Else

                    If Len(Col2) >= 26 And Len(Col2) <= 50 Then

                        e.Graphics.DrawString(Mid(Col2, 1, 25).PadRight(30, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)
                        vContador_linha += 15
                        e.Graphics.DrawString(Mid(Col2, 26, 25).PadRight(25, " "), Fonte2, Brushes.Black, 42, vContador_linha, New StringFormat)

                    End If

                End If

                e.Graphics.DrawString(Col3, Fonte2, Brushes.Black, 200, vContador_linha, New StringFormat)
                e.Graphics.DrawString(Col4, Fonte2, Brushes.Black, 235, vContador_linha, New StringFormat)

                vSoma_Valor = vSoma_Valor + Col4

                Col1 = ""
                Col2 = ""
                Col3 = ""
                Col4 = ""

                vContador_linha += 15

            Next

            ' A 50-unit gap separates the items from the totals; each total line then sits 25
            ' below the previous one.
            vContador_linha += 50
            e.Graphics.DrawString("Subtotal", Fonte2, Brushes.Black, 73, vContador_linha, New StringFormat)
            e.Graphics.DrawString(Format(vSoma_Valor, "##0.00"), Fonte2, Brushes.Black, 235, vContador_linha, New StringFormat)

            vContador_linha += 25
            e.Graphics.DrawString("Taxa de Entrega", Fonte2, Brushes.Black, 73, vContador_linha, New StringFormat)
            ' The delivery fee is what remains of the comanda total after the items: a total of 62
            ' with items summing 55 prints 7 with two decimals.
            e.Graphics.DrawString(Format(CType(vValor - vSoma_Valor, Double), "##0.00"), Fonte2, Brushes.Black, 235, vContador_linha, New StringFormat)

            vContador_linha += 25
            e.Graphics.DrawString("Total", Fonte2, Brushes.Black, 73, vContador_linha, New StringFormat)

            e.Graphics.DrawString(Format(CType(vValor, Double), "##0.00"), Fonte2, Brushes.Black, 235, vContador_linha, New StringFormat)

            ' Only one page is produced, so lines placed beyond the paper's printable area do not
            ' print.
            e.HasMorePages = False

        Else

            MsgBox("Informe uma referencia para impressão da conta.", MsgBoxStyle.Information, "Informação.")

        End If
        ' Closes the cliente recordset; the empresa recordset held earlier by the same variable
        ' was already closed above.
        TBPESQ.Close()

        Fonte1.Dispose()
        Fonte2.Dispose()
        txpen.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the waiter-style second copy at fixed positions: company name at y 5, title at 30,
    ''' table/phone line at 55, vPesquisa3 at 80, column headings at 130 and items from 155. It
    ''' needs vPesquisa2 from a double-clicked row; without it only a message box appears and the
    ''' page is blank.
    ''' </summary>
    Private Sub ImpRel2_PrintPage(ByVal sender As System.Object, ByVal e As _
    System.Drawing.Printing.PrintPageEventArgs) Handles ImpRel2.PrintPage

        If vPesquisa2 <> "" Then

            ' Errors are resumed only inside this branch; a failing line is skipped and the page
            ' keeps drawing.
            On Error Resume Next

            Dim Fonte1 As Font = New Font("Arial", 12, FontStyle.Bold)
            Dim Fonte2 As Font = New Font("Arial", 8, FontStyle.Regular)
            Dim margemEsquerda As Single = e.MarginBounds.Left
            Dim esquerda As Single = 0
            Dim topo As Single = 0   ' upper margin
            Dim largura As Single = 280
            Dim altura As Single = 50
            Dim layoutRectangle As New RectangleF(esquerda, topo, largura, altura)
            Dim txpen As Pen = New Pen(Color.Black)

            e.Graphics.DrawRectangle(txpen, esquerda, topo, largura, altura)

            TBPESQ = New Recordset
            TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
            TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()

                e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte1, Brushes.Black, 3, 5, New StringFormat)

            End If
            TBPESQ.Close()

            e.Graphics.DrawString("SEGUNDA VIA DE CONTA", Fonte2, Brushes.Black, 3, 30, New StringFormat)

            e.Graphics.DrawString("COMANDA MESA/TELEFONE: " & vCODIGOMESA, Fonte2, Brushes.Black, 3, 55, New StringFormat)

            ' vPesquisa3 is the column-7 value of the double-clicked comanda row.
            e.Graphics.DrawString("Data Emissão:" & vPesquisa3, Fonte2, Brushes.Black, 3, 80, New StringFormat)

            e.Graphics.DrawString("Qtde", Fonte2, Brushes.Black, 3, 130, New StringFormat)
            e.Graphics.DrawString("Ref", Fonte2, Brushes.Black, 33, 130, New StringFormat)
            e.Graphics.DrawString("Unit", Fonte2, Brushes.Black, 200, 130, New StringFormat)
            e.Graphics.DrawString("Valor", Fonte2, Brushes.Black, 235, 130, New StringFormat)

            vSoma_Valor = 0

            ' yPosicao is the y coordinate of the next item line. It starts at 155, below the column
            ' headings drawn at 130.
            Dim yPosicao As Integer = 155

            For Linha As Integer = 0 To dbg_itens_comanda.RowCount - 1

                Dim Col1 As String = dbg_itens_comanda.Rows(Linha).Cells(0).Value 'Quantidade
                Dim Col2 As String = dbg_itens_comanda.Rows(Linha).Cells(1).Value 'Descrição
                Dim Col3 As String = dbg_itens_comanda.Rows(Linha).Cells(2).Value 'Vlr.Unit
                Dim Col4 As String = dbg_itens_comanda.Rows(Linha).Cells(3).Value 'Vlr.Total

                e.Graphics.DrawString(Col1, Fonte2, Brushes.Black, 3, yPosicao, New StringFormat)

                If Len(Col2) <= 25 Then

                    e.Graphics.DrawString(Mid(Col2, 1, 25).PadRight(25, " "), Fonte2, Brushes.Black, 42, yPosicao, New StringFormat)

                Else

                    ' Same 25/50 description wrap as ImpRel3; a wrapped item pushes the rows after
                    ' it 15 units lower.
                    If Len(Col2) >= 26 And Len(Col2) <= 50 Then

                        e.Graphics.DrawString(Mid(Col2, 1, 25).PadRight(30, " "), Fonte2, Brushes.Black, 42, yPosicao, New StringFormat)
                        yPosicao = yPosicao + 15
                        e.Graphics.DrawString(Mid(Col2, 26, 25).PadRight(25, " "), Fonte2, Brushes.Black, 42, yPosicao, New StringFormat)

                    End If

                End If

                e.Graphics.DrawString(Col3, Fonte2, Brushes.Black, 200, yPosicao, New StringFormat)
                e.Graphics.DrawString(Col4, Fonte2, Brushes.Black, 235, yPosicao, New StringFormat)

                vSoma_Valor = vSoma_Valor + Col4

                Col1 = ""
                Col2 = ""
                Col3 = ""
                Col4 = ""

                yPosicao = yPosicao + 15
            Next

            ' For example, two one-line items are drawn at 155 and 170, leaving yPosicao at 185;
            ' the gap then puts Subtotal at 235, Garcom at 260 and Total at 285.
            yPosicao = yPosicao + 50
            e.Graphics.DrawString("Subtotal", Fonte2, Brushes.Black, 73, yPosicao, New StringFormat)
            e.Graphics.DrawString(Format(vSoma_Valor, "##0.00"), Fonte2, Brushes.Black, 235, yPosicao, New StringFormat)

            yPosicao = yPosicao + 25
            e.Graphics.DrawString("Garcom", Fonte2, Brushes.Black, 73, yPosicao, New StringFormat)
            ' Garcom is the selected comanda's total minus the item subtotal, as in the text
            ' reprint.
            e.Graphics.DrawString(Format(CType(vValor - vSoma_Valor, Double), "##0.00"), Fonte2, Brushes.Black, 235, yPosicao, New StringFormat)

            yPosicao = yPosicao + 25
            e.Graphics.DrawString("Total", Fonte2, Brushes.Black, 73, yPosicao, New StringFormat)
            e.Graphics.DrawString(Format(CType(vValor, Double), "##0.00"), Fonte2, Brushes.Black, 235, yPosicao, New StringFormat)

            e.HasMorePages = False

            ' The fonts and pen are disposed only on this branch, which is the one that created
            ' them.
            Fonte1.Dispose()
            Fonte2.Dispose()
            txpen.Dispose()

        Else

            MsgBox("Informe uma referencia para impressão da conta.", MsgBoxStyle.Information, "Informação.")

        End If

    End Sub

    ''' <summary>
    ''' Prints the comanda list as it currently stands in dbg_comandas, not from a fresh query. The
    ''' page shows a header, the period from the two pickers, one row per grid row 25 units apart
    ''' from y 155, and a total recomputed from the grid's value column.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(ByVal sender As System.Object, ByVal e As _
   System.Drawing.Printing.PrintPageEventArgs) Handles ImpRel1.PrintPage

        Dim Fonte1 As Font = New Font("Arial", 12, FontStyle.Bold)
        Dim Fonte2 As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim margemEsquerda As Single = e.MarginBounds.Left
        Dim esquerda As Single = 0
        Dim topo As Single = 0   ' upper margin
        Dim largura As Single = 280
        Dim altura As Single = 50
        Dim layoutRectangle As New RectangleF(esquerda, topo, largura, altura)
        Dim txpen As Pen = New Pen(Color.Black)

        e.Graphics.DrawRectangle(txpen, esquerda, topo, largura, altura)

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte1, Brushes.Black, 3, 5, New StringFormat)

        End If
        TBPESQ.Close()

        e.Graphics.DrawString("RELAÇÃO DE COMANDAS", Fonte2, Brushes.Black, 3, 30, New StringFormat)

        ' "HH" is a 24-hour time, as in the text-file reprint.
        e.Graphics.DrawString("Data: " + Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "HH:mm"), Fonte2, Brushes.Black, 3, 55, New StringFormat)

        ' The picker values are concatenated as DateTime values, so each prints as its default
        ' date-and-time text.
        e.Graphics.DrawString("Data Inicial " & dt_data_inicial.Value & "", Fonte2, Brushes.Black, 3, 80, New StringFormat)
        e.Graphics.DrawString("Data Final   " & dt_data_final.Value & "", Fonte2, Brushes.Black, 3, 105, New StringFormat)

        e.Graphics.DrawString("Ref", Fonte2, Brushes.Black, 3, 130, New StringFormat)
        e.Graphics.DrawString("Emissao", Fonte2, Brushes.Black, 70, 130, New StringFormat)
        e.Graphics.DrawString("Valor", Fonte2, Brushes.Black, 150, 130, New StringFormat)

        Dim yPosicao As Integer = 155

        ' Overwrites the vSoma_Mesa that the search set; the total is summed again from the grid's
        ' formatted value text.
        vSoma_Mesa = 0

        For Linha As Integer = 0 To dbg_comandas.RowCount - 1

            ' A row that fails to draw or convert is skipped but still advances yPosicao. With
            ' three rows, they land at 155, 180 and 205, and Total lands at 255.
            On Error Resume Next

            e.Graphics.DrawString(dbg_comandas.Rows(Linha).Cells(0).Value, Fonte2, Brushes.Black, 3, yPosicao, New StringFormat)
            e.Graphics.DrawString(dbg_comandas.Rows(Linha).Cells(1).Value, Fonte2, Brushes.Black, 70, yPosicao, New StringFormat)
            e.Graphics.DrawString(dbg_comandas.Rows(Linha).Cells(2).Value, Fonte2, Brushes.Black, 150, yPosicao, New StringFormat)

            vSoma_Mesa = vSoma_Mesa + dbg_comandas.Rows(Linha).Cells(2).Value

            yPosicao = yPosicao + 25

        Next

        yPosicao = yPosicao + 25
        e.Graphics.DrawString("Total", Fonte2, Brushes.Black, 70, yPosicao, New StringFormat)
        e.Graphics.DrawString(Format(vSoma_Mesa, "##0.00"), Fonte2, Brushes.Black, 150, yPosicao, New StringFormat)
        yPosicao = yPosicao + 25

        e.HasMorePages = False

        Fonte1.Dispose()
        Fonte2.Dispose()
        txpen.Dispose()

    End Sub

    Private Sub dbg_comandas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_comandas.CellContentClick

    End Sub
End Class
