' Lists one courier's deliveries over a date range, totals them by payment method and prints the
' list as a multi-page report. Pesquisar queries the delivery table through Conexao, fills the
' grid and keeps running totals in labels and text boxes. The print handler reads those same grid
' cells and text boxes back instead of querying again, so a search must run before printing for
' the report to contain rows. The courier id in txt_entregador is filled when the combo loses
' focus, and vLinhaImp carries the next grid row from one printed page to the next.
Imports ADODB
Imports System.Drawing.Printing


Public Class frm_pesq_entrega
    ''' <summary>
    ''' Declared WithEvents so that each new PrintDocument assigned in Imprimir is wired to
    ''' ImpPesquisa_PrintPage automatically.
    ''' </summary>
    Private WithEvents ImpPesquisa As PrintDocument
    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls so a later page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Private vLinhaImp As Integer
    ''' <summary>
    ''' Keyboard shortcuts: F4 runs the same search as the search button, F5 prints, and Escape
    ''' closes the form.
    ''' </summary>
    Private Sub frm_pesq_entrega_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Imprimir()
        End If

    End Sub

    Private Sub Imprimir()
        'Imprime Relatório de Pesquisa
        ImpPesquisa = New PrintDocument()
        ' Must be reset before each job; otherwise a second print would start past the last row
        ' and produce only the summary.
        vLinhaImp = 0
        ImpPesquisa.Print()
    End Sub

    ''' <summary>
    ''' Each page is drawn at fixed Y positions. When a page is full, HasMorePages is set and the
    ''' next call continues from vLinhaImp; the last page ends with HasMorePages False.
    ''' </summary>
    Private Sub ImpPesquisa_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpPesquisa.PrintPage
        Dim Fonte1 As Font = New Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim Fonte As Font = New Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim posx As Single = e.MarginBounds.Left

        ' The company name is read again on every page, so each page repeats the full header. Only
        ' the first row of empresa is used.
        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, Fonte1, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()
        e.Graphics.DrawString("Data:" & Now, Fonte, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("RELAÇÃO DE ENTREGAS", Fonte, Brushes.Black, 0, 50, New StringFormat)
        e.Graphics.DrawString("Entregador: " & txt_entregador.Text & "- " & cmb_entregador.Text, Fonte, Brushes.Black, 0, 75, New StringFormat)
        e.Graphics.DrawString("Periodo de: " & Format(dt_data_inicial.Value, "dd/MM/yyyy") & " a " & Format(dt_data_final.Value, "dd/MM/yyyy"), Fonte, Brushes.Black, 0, 100, New StringFormat)

        ' Column headings sit at Y 125 and data rows start at 150, 25 units apart, with columns at
        ' X 0, 85, 200 and 260.
        vContador = 125

        e.Graphics.DrawString("Data", Fonte, Brushes.Black, 0, vContador, New StringFormat)
        e.Graphics.DrawString("Telefone", Fonte, Brushes.Black, 85, vContador, New StringFormat)
        e.Graphics.DrawString("Vlr.Taxa", Fonte, Brushes.Black, 200, vContador, New StringFormat)
        e.Graphics.DrawString("Vlr.Pedido", Fonte, Brushes.Black, 260, vContador, New StringFormat)

        vContador = 150

        Do While vLinhaImp < dbg_pesquisa.RowCount
            ' The vContador > 150 test lets every page hold at least one row even when the margin
            ' is tiny, so the job always advances. For example, with MarginBounds.Bottom at 1000,
            ' rows print at 150 through 975 (34 rows), and the row that would start at 1000 moves
            ' to the next page.
            If vContador > 150 AndAlso vContador + 25 > e.MarginBounds.Bottom Then
                Fonte1.Dispose()
                Fonte.Dispose()
                e.HasMorePages = True
                Exit Sub
            End If
            ' Only grid cells 0, 1, 3 and 4 are printed. The client name in cell 2 and the payment
            ' code in cell 5 stay on screen only.
            e.Graphics.DrawString(dbg_pesquisa.Rows(vLinhaImp).Cells(0).Value, Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(dbg_pesquisa.Rows(vLinhaImp).Cells(1).Value, Fonte, Brushes.Black, 85, vContador, New StringFormat)
            e.Graphics.DrawString(dbg_pesquisa.Rows(vLinhaImp).Cells(3).Value, Fonte, Brushes.Black, 200, vContador, New StringFormat)
            e.Graphics.DrawString(dbg_pesquisa.Rows(vLinhaImp).Cells(4).Value, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
            vLinhaImp = vLinhaImp + 1
        Loop

        ' The summary takes up to twelve lines of 25.
        If vContador > 150 AndAlso vContador + 12 * 25 > e.MarginBounds.Bottom Then
            ' When the summary does not fit, the page ends here. The next call redraws the header,
            ' skips the row loop because vLinhaImp already equals RowCount, and prints only the
            ' summary. The twelve lines are the four fixed lines, up to seven payment lines and
            ' "Fim". For example, after 30 rows on a page with Bottom 1000, vContador is 900, and
            ' 900 + 300 > 1000 moves the summary to a new page.
            Fonte1.Dispose()
            Fonte.Dispose()
            e.HasMorePages = True
            Exit Sub
        End If

        e.Graphics.DrawString("Quantidade de entregas realizadas: " & lbl_quantidade_entrega.Text, Fonte, Brushes.Black, 0, vContador, New StringFormat)
        vContador = vContador + 25
        e.Graphics.DrawString("Valor total das entregas R$ " & lbl_total.Text, Fonte, Brushes.Black, 0, vContador, New StringFormat)
        vContador = vContador + 25
        e.Graphics.DrawString("Valor total dos PEDIDOS " & lbl_total_geral.Text, Fonte, Brushes.Black, 0, vContador, New StringFormat)
        vContador = vContador + 25
        e.Graphics.DrawString("Resumo dos Recebimentos", Fonte, Brushes.Black, 0, vContador, New StringFormat)
        vContador = vContador + 25

        ' Each payment line is printed only when its total is above zero. CDbl parses with the
        ' current culture, which matches the text Pesquisar wrote with Format.
        If CDbl(txt_valor_dinheiro.Text) > 0 Then
            e.Graphics.DrawString("Total em Dinheiro ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_dinheiro.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_cheque.Text) > 0 Then
            e.Graphics.DrawString("Total em Cheque ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_cheque.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_cartao_debito.Text) > 0 Then
            e.Graphics.DrawString("Total em Cartão de Débito ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_debito.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_cartao_credito.Text) > 0 Then
            e.Graphics.DrawString("Total em Cartão de Crédito ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_cartao_credito.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_ticket.Text) > 0 Then
            e.Graphics.DrawString("Total em Ticket ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_ticket.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_app_delivery.Text) > 0 Then
            e.Graphics.DrawString("Total em APP ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_app_delivery.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        If CDbl(txt_valor_assina.Text) > 0 Then
            e.Graphics.DrawString("Total Assina ", Fonte, Brushes.Black, 0, vContador, New StringFormat)
            e.Graphics.DrawString(txt_valor_assina.Text, Fonte, Brushes.Black, 260, vContador, New StringFormat)
            vContador = vContador + 25
        End If

        e.Graphics.DrawString("Fim", Fonte, Brushes.Black, 0, vContador, New StringFormat)
        ' Setting HasMorePages to False ends the job. Both fonts are created on every call, so
        ' each exit path disposes them.
        e.HasMorePages = False
        Fonte1.Dispose()
        Fonte.Dispose()
    End Sub

    ''' <summary>
    ''' EnableHeadersVisualStyles must be False for the header colours to take effect. The grid is
    ''' expected to have the six columns, 0 to 5, that Pesquisar fills.
    ''' </summary>
    Private Sub frm_pesq_entrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.EnableHeadersVisualStyles = False
        dbg_pesquisa.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Entregador()
    End Sub
    ''' <summary>
    ''' Appends the names of users whose funcao is 'Entregador' to the combo. It is called once on
    ''' Load, and a second call would add each name again.
    ''' </summary>
    Private Sub Carregar_Entregador()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcao = 'Entregador'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_entregador.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Turns the chosen or typed name into id_usuario and stores it in txt_entregador. Backslashes
    ''' and single quotes are doubled before the name goes into the SQL text. With duplicate names
    ''' the first match wins. When nothing matches, txt_entregador keeps its previous value and
    ''' focus returns to the combo.
    ''' </summary>
    Private Sub cmb_entregador_LostFocus(sender As Object, e As EventArgs) Handles cmb_entregador.LostFocus
        If cmb_entregador.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & Replace(Replace(cmb_entregador.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_entregador.Text = TB.Fields("id_usuario").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                cmb_entregador.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The seven payment totals are reset even when no courier is set. The grid, labels and count
    ''' are cleared only inside the If below.
    ''' </summary>
    Private Sub Pesquisar()
        txt_valor_dinheiro.Text = "0,00"
        txt_valor_cheque.Text = "0,00"
        txt_valor_cartao_debito.Text = "0,00"
        txt_valor_cartao_credito.Text = "0,00"
        txt_valor_ticket.Text = "0,00"
        txt_valor_app_delivery.Text = "0,00"
        txt_valor_assina.Text = "0,00"

        If txt_entregador.Text <> "" Then
            dbg_pesquisa.Rows.Clear()
            lbl_total.Text = "0,00"
            lbl_total_geral.Text = "0,00"
            lbl_quantidade_entrega.Text = "0"

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Dates are sent as yyyy-MM-dd strings and both ends are inclusive. Only the date part
            ' of each picker is used.
            TB.Open("Select * from delivery where id_usuario_motoboy = '" & Replace(Replace(txt_entregador.Text, "\", "\\"), "'", "''") & "' and data_entrega >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_entrega <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Dim NovaLinha As DataGridViewRow
                Do While Not TB.EOF

                    NovaLinha = New DataGridViewRow
                    ' From here, any error while building a row or adding to the totals jumps to
                    ' TrataErro. The remaining records are then skipped, leaving the grid and
                    ' totals partly filled.
                    On Error GoTo TrataErro
                    NovaLinha.CreateCells(dbg_pesquisa)
                    NovaLinha.Cells(0).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")
                    NovaLinha.Cells(1).Value = TB.Fields("telefone").Value
                    NovaLinha.Cells(2).Value = TB.Fields("nome_cliente").Value
                    NovaLinha.Cells(3).Value = Format(TB.Fields("valor_taxa").Value, "#0.00")
                    NovaLinha.Cells(4).Value = Format(TB.Fields("valor").Value, "0.00")
                    NovaLinha.Cells(5).Value = TB.Fields("forma_pgto").Value
                    dbg_pesquisa.Rows.Add(NovaLinha)

                    ' Running totals live only in label text and are parsed back with CDbl for
                    ' every record. For example, under a comma-decimal culture, "12,50" plus a
                    ' taxa of 3.5 becomes "16,00".
                    lbl_total.Text = Format(CDbl(lbl_total.Text) + TB.Fields("valor_taxa").Value, "#0.00")
                    lbl_total_geral.Text = Format(CDbl(lbl_total_geral.Text) + TB.Fields("valor").Value, "#0.00")

                    ' Each record counts as one delivery, whatever its payment code.
                    lbl_quantidade_entrega.Text = CInt(lbl_quantidade_entrega.Text) + 1

                    ' The codes DI, CH, DE, CR, TI, AP and AS map to the seven payment text boxes.
                    ' A record with any other code still counts in the count and both totals but
                    ' goes into no payment box, so the boxes can add up to less than
                    ' lbl_total_geral.
                    If TB.Fields("forma_pgto").Value = "DI" Then
                        txt_valor_dinheiro.Text = Format(CDbl(txt_valor_dinheiro.Text) + TB.Fields("valor").Value, "#0.00")
                    ElseIf TB.Fields("forma_pgto").Value = "CH" Then
                        txt_valor_cheque.Text = Format(CDbl(txt_valor_cheque.Text) + TB.Fields("valor").Value, "#0.00")

                    ElseIf TB.Fields("forma_pgto").Value = "DE" Then
                        txt_valor_cartao_debito.Text = Format(CDbl(txt_valor_cartao_debito.Text) + TB.Fields("valor").Value, "#0.00")

                    ElseIf TB.Fields("forma_pgto").Value = "CR" Then
                        txt_valor_cartao_credito.Text = Format(CDbl(txt_valor_cartao_credito.Text) + TB.Fields("valor").Value, "#0.00")

                    ElseIf TB.Fields("forma_pgto").Value = "TI" Then
                        txt_valor_ticket.Text = Format(CDbl(txt_valor_ticket.Text) + TB.Fields("valor").Value, "#0.00")

                    ElseIf TB.Fields("forma_pgto").Value = "AP" Then
                        txt_valor_app_delivery.Text = Format(CDbl(txt_valor_app_delivery.Text) + TB.Fields("valor").Value, "#0.00")

                    ElseIf TB.Fields("forma_pgto").Value = "AS" Then
                        txt_valor_assina.Text = Format(CDbl(txt_valor_assina.Text) + TB.Fields("valor").Value, "#0.00")

                    End If
                    TB.MoveNext()
                Loop
            End If
        End If
        ' Keeps the normal path from falling into the error message below.
        Exit Sub
TrataErro:
        MsgBox("Erro ao carregar as entregas: " & Err.Description, vbExclamation, "Atenção.")
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Pesquisar()
    End Sub

    Private Sub cmb_entregador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_entregador.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Despite its name, this button starts printing, the same as F5, while Button1 closes the
    ''' form.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Imprimir()
    End Sub
End Class
