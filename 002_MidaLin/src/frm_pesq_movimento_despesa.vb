' Records cash withdrawals (sangrias) against expense types and prints a receipt for each one. It
' also lists stored expenses, or register closings, for a date range in dbg_itens, and can print
' that grid as a report. The expense types load into cmb_motivo_sangria when the form loads and
' again after a new type is added. That same combo is both the type of a new sangria and the
' optional filter for the expense searches. Each search rebuilds the grid and ends it with a gray
' TOTAL row. The report prints whatever the grid holds at that moment, so a search must run first.
' The code shares Conexao, the recordsets TB and TBPESQ, vVALOR_TOTAL and vUsuario with the rest
' of the program.
Imports System.Drawing.Printing
Public Class frm_pesq_movimento_despesa
    ''' <summary>
    ''' ImpRel1 prints the grid report and ImpSangria prints the receipt. Each is declared
    ''' WithEvents so that the Handles clauses below stay attached when a fresh PrintDocument is
    ''' assigned before every print.
    ''' </summary>
    Dim WithEvents ImpRel1 As PrintDocument
    Dim WithEvents ImpSangria As PrintDocument
    ''' <summary>
    ''' Running sum for the summary search. It is set back to 0 each time a grid row is emitted, so
    ''' it only ever holds the current group or record.
    ''' </summary>
    Dim vSubTotal As Double

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub txt_valor_sangria_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_sangria.TextChanged

    End Sub

    ''' <summary>
    ''' SoNumeros gets the character code of the key. A result of 0 marks the key as rejected, and
    ''' setting Handled keeps it out of the text box.
    ''' </summary>
    Private Sub txt_valor_sangria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_sangria.KeyPress
        Dim f As Short

        f = Asc(e.KeyChar)
        f = SoNumeros(f)

        If f = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Header colors only take effect once EnableHeadersVisualStyles is off. The grid must have at
    ''' least four columns, because indexes 0 to 3 are used throughout this form.
    ''' </summary>
    Private Sub frm_pesq_movimento_despesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_itens.EnableHeadersVisualStyles = False
        Me.dbg_itens.Columns.Item(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_itens.Columns.Item(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_itens.Columns.Item(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_itens.Columns.Item(1).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_itens.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_itens.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_itens.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_itens.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_itens.Columns.Item(3).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_itens.Columns.Item(3).HeaderCell.Style.ForeColor = Color.White

        Me.dbg_itens.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Tipo_Despesa()

    End Sub

    ''' <summary>
    ''' Builds a command on the shared Conexao with one adVarChar input parameter per value,
    ''' appended in order, because ? marks bind by position. A Nothing value is sent as an empty
    ''' string. Size is the text length but never below 1: "Luz" gets size 3 and "" gets size 1.
    ''' </summary>
    Private Function Comando_Sql(ByVal vSql As String, ByVal ParamArray vValores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vSql
        For Each vValor As String In vValores
            Dim vTexto As String = If(vValor, "")
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vTexto)), vTexto))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Empties the combo, then refills it with every tipo_despesa row sorted by desc_despesa. It
    ''' runs at load and after an insert, so a newly added type shows up. The shared TB is closed
    ''' before returning.
    ''' </summary>
    Private Sub Carregar_Tipo_Despesa()
        cmb_motivo_sangria.Items.Clear()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from tipo_despesa order by desc_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_motivo_sangria.Items.Add(TB.Fields("desc_despesa").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Adds the typed text as a new expense type and reloads the list; empty text does nothing.
    ''' Nothing here compares the text with existing types, so whether a repeat is accepted depends
    ''' on the table.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If cmb_motivo_sangria.Text <> "" Then
            Comando_Sql("insert into tipo_despesa (desc_despesa) values (?)", cmb_motivo_sangria.Text).Execute()
            Carregar_Tipo_Despesa()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Text is checked as numeric first, and AndAlso stops before the late-bound > 0 comparison
        ' when it is not. The reset value "0,00" is numeric but fails > 0, so it produces the
        ' value message.
        If IsNumeric(txt_valor_sangria.Text) AndAlso txt_valor_sangria.Text > 0 Then
            If cmb_motivo_sangria.Text <> "" Then
                ' Insert and print run in this order because PrintPage reads the value and type
                ' still on screen. Print returns only after the page is drawn, so the fields can
                ' be cleared afterwards. The value is read as a number and written with a dot, so
                ' a typed "12,50" is stored as 12.5. The date is written as yyyy/MM/dd. Values bind
                ' to the ? marks in order: type first, then user.
                Comando_Sql("insert into movimento_despesa(data_lancamento,valor,desc_despesa,cod_usuario) values ('" & Format(Now, "yyyy/MM/dd") & "','" & CDbl(txt_valor_sangria.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "',?,?)", cmb_motivo_sangria.Text, vUsuario).Execute()
                ImpSangria = New PrintDocument
                ImpSangria.Print()
                ' Resets the fields for the next entry. Print has already returned here, so the
                ' receipt used the values that were just stored.
                txt_valor_sangria.Text = "0,00"
                cmb_motivo_sangria.Text = ""
            Else
                MsgBox("Informe o motivo da sangria.", vbInformation + vbOKOnly, "Falta informação.")
                cmb_motivo_sangria.Focus()
            End If
        Else
            MsgBox("Informe o valor da sangria.", vbInformation + vbOKOnly, "Falta informação.")
            txt_valor_sangria.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Draws the receipt at fixed offsets from the page origin, 25 units apart. Date and time are
    ''' taken from frm_cad_caixa's labels, not from the moment of the insert.
    ''' </summary>
    Private Sub ImpSangria_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpSangria.PrintPage
        Dim Fonte, FonteProd As Font
        Dim X As Single = e.MarginBounds.Left

        Fonte = New Font("Arial", 15, FontStyle.Bold)
        FonteProd = New Font("Arial", 12, FontStyle.Regular)

        e.Graphics.DrawString("Sangria de caixa", Fonte, Brushes.Black, 0, 0, New StringFormat())
        e.Graphics.DrawString("Data:" & Format(frm_cad_caixa.lbl_data.Text, "") & " - " & Format(frm_cad_caixa.lbl_hora.Text, ""), FonteProd, Brushes.Black, 0, 25, New StringFormat())
        e.Graphics.DrawString("---------------------------------------------", FonteProd, Brushes.Black, 0, 50, New StringFormat())
        e.Graphics.DrawString("Valor R$: " & txt_valor_sangria.Text, FonteProd, Brushes.Black, 0, 75, New StringFormat())
        e.Graphics.DrawString("Obs:      " & cmb_motivo_sangria.Text, FonteProd, Brushes.Black, 0, 100, New StringFormat())
        e.Graphics.DrawString("Fim", FonteProd, Brushes.Black, 0, 150, New StringFormat())

        ' The receipt always fits on a single page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' When chk_geral is checked, the search lists register closings. Otherwise chk_resumido
    ''' chooses between one row per expense type and one row per expense.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If chk_geral.CheckState = CheckState.Unchecked Then
            If chk_resumido.Checked = True Then
                Detalhar_Resumidamente()
            Else
                Detalhar_Completo()
            End If
        Else
            Detalhar_Todas_As_Sangrias()
        End If
    End Sub

    ''' <summary>
    ''' Lists each caixa row whose closing date falls in the range, with its valor_sangria, sorted
    ''' by observacao. vSubTotal receives one row's value, adds it to the total and is reset, so
    ''' each grid row shows only its own value. Example: closings of 30 and 20 give rows 30.00 and
    ''' 20.00, then TOTAL 50.00.
    ''' </summary>
    Private Sub Detalhar_Todas_As_Sangrias()
        Dim vData_Inicial As String
        Dim vData_Final As String

        vVALOR_TOTAL = 0

        dbg_itens.Rows.Clear()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            vData_Inicial = Format(dt_data_inicial.Value, "yyyy-MM-dd")
            vData_Final = Format(dt_data_final.Value, "yyyy-MM-dd")
            ' data_fechamento holds dd/MM/yyyy text, so it is read back as a date before it is
            ' compared with these yyyy-MM-dd dates.
            .Open("Select * from caixa where str_to_date(data_fechamento, '%d/%m/%Y') >= '" & vData_Inicial & "' and str_to_date(data_fechamento, '%d/%m/%Y') <= '" & vData_Final & "' order by observacao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSubTotal = 0

            Do While Not TB.EOF
                vSubTotal = vSubTotal + TB.Fields("valor_sangria").Value

                ' From here on, a runtime error in this method moves to the next statement instead
                ' of being raised. A failing field read therefore leaves that cell unset rather
                ' than stopping the listing.
                On Error Resume Next

                Dim aSubRow As New DataGridViewRow
                aSubRow.CreateCells(dbg_itens)

                aSubRow.Cells(0).Value = TB.Fields("data_fechamento").Value
                aSubRow.Cells(1).Value = TB.Fields("observacao").Value
                aSubRow.Cells(2).Value = Format(vSubTotal, "##0.00")
                vVALOR_TOTAL = vVALOR_TOTAL + vSubTotal
                vSubTotal = 0
                aSubRow.Cells(3).Value = TB.Fields("id_usuario").Value
                dbg_itens.Rows.Add(aSubRow)
                TB.MoveNext()

            Loop
        End If
        TB.Close()

        ' The TOTAL row is added even when no records matched, and then shows 0.00.
        Dim aRow As New DataGridViewRow
        aRow.CreateCells(dbg_itens)
        aRow.Cells(1).Value = "TOTAL"
        aRow.Cells(2).Value = Format(vVALOR_TOTAL, "##0.00")
        dbg_itens.Rows.Add(aRow)

        Dim i As Integer

        ' Finds the TOTAL row by its text in column 1 and paints all four of its cells gray.
        For i = 0 To dbg_itens.RowCount - 1
            If dbg_itens.Rows(i).Cells(1).Value = "TOTAL" Then
                dbg_itens.Rows(i).Cells(0).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(1).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(2).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(3).Style.BackColor = Color.Gray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Groups consecutive records by desc_despesa, which is why the query sorts on it. Values are
    ''' summed per group. When the type changes or the data runs out, one row is emitted with the
    ''' type, its subtotal and cod_usuario from the group's last record. Example: Agua 8, Luz 10,
    ''' Luz 5 give Agua 8.00, Luz 15.00 and TOTAL 23.00.
    ''' </summary>
    Private Sub Detalhar_Resumidamente()
        Dim vDescricao As String = ""
        Dim vDescricao_Aux As String
        Dim vUsuario_Grupo As Object = Nothing

        vVALOR_TOTAL = 0

        dbg_itens.Rows.Clear()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' A non-empty combo text limits the search to that type through a bound parameter;
            ' empty text lists every type. The dates use the same yyyy/MM/dd form that
            ' Button1_Click writes.
            If cmb_motivo_sangria.Text <> "" Then
                ' The command already carries its connection, so no connection argument is passed
                ' to Open.
                .Open(Comando_Sql("Select * from movimento_despesa where data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and desc_despesa = ? order by desc_despesa", cmb_motivo_sangria.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                .Open("Select * from movimento_despesa where data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' order by desc_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If

        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSubTotal = 0

            Do While Not TB.EOF
                vDescricao = TB.Fields("desc_despesa").Value
                vSubTotal = vSubTotal + TB.Fields("valor").Value
                vUsuario_Grupo = TB.Fields("cod_usuario").Value
                ' The next record is read after moving, so a change of type can be detected before
                ' the current group is emitted.
                TB.MoveNext()

                ' After the last MoveNext, TB is at EOF and reading Fields fails. That read is
                ' skipped, vDescricao_Aux keeps its earlier value, and the TB.EOF test below still
                ' emits the final group. Or evaluates both sides, which is harmless here.
                On Error Resume Next

                vDescricao_Aux = TB.Fields("desc_despesa").Value
                If vDescricao <> vDescricao_Aux Or TB.EOF = True Then

                    Dim aSubRow As New DataGridViewRow
                    aSubRow.CreateCells(dbg_itens)

                    aSubRow.Cells(1).Value = vDescricao
                    aSubRow.Cells(2).Value = Format(vSubTotal, "##0.00")
                    vVALOR_TOTAL = vVALOR_TOTAL + vSubTotal
                    vSubTotal = 0
                    aSubRow.Cells(3).Value = vUsuario_Grupo
                    dbg_itens.Rows.Add(aSubRow)

                End If
            Loop
        End If
        TB.Close()

        Dim aRow As New DataGridViewRow
        aRow.CreateCells(dbg_itens)
        aRow.Cells(1).Value = "TOTAL"
        aRow.Cells(2).Value = Format(vVALOR_TOTAL, "##0.00")
        dbg_itens.Rows.Add(aRow)

        Dim i As Integer

        For i = 0 To dbg_itens.RowCount - 1
            If dbg_itens.Rows(i).Cells(1).Value = "TOTAL" Then
                dbg_itens.Rows(i).Cells(0).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(1).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(2).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(3).Style.BackColor = Color.Gray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Prints whatever rows the last search left in the grid.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ImpRel1 = New PrintDocument
        ImpRel1.Print()
    End Sub

    ''' <summary>
    ''' Adds one grid row per stored expense, showing its date as dd/MM/yyyy. The total is summed
    ''' from the raw valor field, not from the formatted text.
    ''' </summary>
    Private Sub Detalhar_Completo()
        vVALOR_TOTAL = 0

        dbg_itens.Rows.Clear()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If cmb_motivo_sangria.Text <> "" Then
                .Open(Comando_Sql("Select * from movimento_despesa where data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and desc_despesa = ? order by desc_despesa", cmb_motivo_sangria.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                .Open("Select * from movimento_despesa where data_lancamento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_lancamento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' order by desc_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If

        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim aRow As New DataGridViewRow
                aRow.CreateCells(dbg_itens)

                aRow.Cells(0).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                aRow.Cells(1).Value = TB.Fields("desc_despesa").Value
                aRow.Cells(2).Value = Format(TB.Fields("valor").Value, "##0.00")
                vVALOR_TOTAL = vVALOR_TOTAL + TB.Fields("valor").Value
                aRow.Cells(3).Value = TB.Fields("cod_usuario").Value
                dbg_itens.Rows.Add(aRow)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        Dim aRowT As New DataGridViewRow
        aRowT.CreateCells(dbg_itens)
        aRowT.Cells(1).Value = "TOTAL"
        aRowT.Cells(2).Value = Format(vVALOR_TOTAL, "##0.00")
        dbg_itens.Rows.Add(aRowT)

        Dim i As Integer

        For i = 0 To dbg_itens.RowCount - 1
            If dbg_itens.Rows(i).Cells(1).Value = "TOTAL" Then
                dbg_itens.Rows(i).Cells(0).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(1).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(2).Style.BackColor = Color.Gray
                dbg_itens.Rows(i).Cells(3).Style.BackColor = Color.Gray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Draws a 280 by 50 box at the page origin as the header, with the company name and title
    ''' inside it. Column headings sit at y 55, and grid rows follow from y 80, 17 units apart; with
    ''' 10 rows the last one lands at 80 + 9 × 17 = 233. Only columns 0 to 2 are printed, so the
    ''' user column is left out. Everything goes on one page.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRel1.PrintPage
        Dim Fonte12, Fonte8 As Font
        Dim Texto As String
        Dim X As Single = e.MarginBounds.Left
        Dim MARGEM_SUPERIOR As Single = 0.0!
        Dim MARGEM_ESQUERDA As Single = 0.0!
        Dim LARGURA As Single = 280.0!
        Dim ALTURA As Single = 50.0!

        Dim retangulo As RectangleF = New RectangleF(MARGEM_ESQUERDA, MARGEM_SUPERIOR, LARGURA, ALTURA)
        Dim caneta As Pen = New Pen(Color.Black)

        e.Graphics.DrawRectangle(caneta, MARGEM_ESQUERDA, MARGEM_SUPERIOR, LARGURA, ALTURA)

        Dim i As Integer
        Dim y_aux As Integer

        Fonte12 = New Font("Arial", 12, FontStyle.Bold)
        Fonte8 = New Font("Arial", 8, FontStyle.Regular)

        ' Only the first empresa record is used, for the company name.
        TBPESQ = New ADODB.Recordset
        With TBPESQ
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        End With

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte12, Brushes.Black, 3, 5, New StringFormat())

        End If

        TBPESQ.Close()

        e.Graphics.DrawString("RELAÇÃO DAS DESPESAS", Fonte8, Brushes.Black, 3, 30, New StringFormat())

        y_aux = 55

        e.Graphics.DrawString("Data", Fonte8, Brushes.Black, 0, y_aux, New StringFormat())
        e.Graphics.DrawString("Descrição", Fonte8, Brushes.Black, 60, y_aux, New StringFormat())
        e.Graphics.DrawString("Valor", Fonte8, Brushes.Black, 225, y_aux, New StringFormat())
        y_aux = y_aux + 25

        For i = 0 To dbg_itens.RowCount - 1

            Texto = dbg_itens.Rows(i).Cells(0).Value
            e.Graphics.DrawString(Texto, Fonte8, Brushes.Black, 0, y_aux, New StringFormat())

            Texto = dbg_itens.Rows(i).Cells(1).Value
            e.Graphics.DrawString(Texto, Fonte8, Brushes.Black, 60, y_aux, New StringFormat())

            Texto = dbg_itens.Rows(i).Cells(2).Value
            e.Graphics.DrawString(Texto, Fonte8, Brushes.Black, 225, y_aux, New StringFormat())
            y_aux = y_aux + 17
        Next

        ' No further pages are requested, so rows past the bottom of the page are not carried over
        ' to another page.
        e.HasMorePages = False

    End Sub

    Private Sub dbg_itens_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_itens.CellContentClick

    End Sub

End Class
