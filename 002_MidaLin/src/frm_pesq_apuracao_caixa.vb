' Implements a cash-register search screen that fills a grid with one row per register session
' matching the chosen register range, user range, status, date range and optional shift. A totals
' row is appended at the end. The grid is then the source for printing, where the date and total
' columns are drawn under the company name. Double-clicking a row opens a detail form for that
' register. A separate button copies a chosen text file to the destination picked in the printer
' list.
Imports System.IO

Public Class frm_pesq_apuracao_caixa

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on ImpRel1_PrintPage follows whichever
    ''' PrintDocument is assigned to this field, including the new one created on each Button1
    ''' click.
    ''' </summary>
    Private WithEvents ImpRel1 As Printing.PrintDocument

    ''' <summary>
    ''' The Load handler has no Handles clause, so it is wired here, after InitializeComponent has
    ''' created the controls it configures.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frm_pesq_apuracao_caixa_Load
    End Sub

    ''' <summary>
    ''' Draws a single-page summary from whatever the grid currently holds, so the grid must be
    ''' loaded first (F4 or bt_pesquisar) or only the header is printed.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpRel1.PrintPage

        Dim fb As New Font("Arial", 12, FontStyle.Bold)
        Dim rb As New Font("Arial", 8, FontStyle.Regular)
        Dim x0 As Single = e.MarginBounds.Left

        Dim Xc As Single = 0                'Posição horizontal do Retângulio
        Dim Xy As Single = 0                'Posição vertical   do Retângulo
        Dim W As Single = 280            'Largura do Retângulo
        Dim H As Single = 50               'Altura do Retângulo

        ' The 280 x 50 frame sits at the page origin rather than at the margin and encloses both
        ' header lines, drawn at y 5 and y 30.
        Dim rcl As New RectangleF(Xc, Xy, W, H)
        Dim pnC As New Pen(Color.Black)

        'Imprime o contorno de um retângulo
        e.Graphics.DrawRectangle(pnC, Xc, Xy, W, H)
        ' Only the first row of the empresa table is read, for the company name in bold 12 pt;
        ' with an empty table the header keeps only the title line.
        TBPESQ = New ADODB.Recordset

        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        Dim sf As New StringFormat
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, fb, Brushes.Black, 3, 5, sf)
        End If
        TBPESQ.Close()


        e.Graphics.DrawString("RECEBIMENTOS POR DIA", rb, Brushes.Black, 3, 30, sf)  ' escreve o cabeçalho para a receita 

        ' Column titles are drawn at y 55, and data starts 25 points lower at 80, advancing 17 per
        ' row, so rows land at 80, 97, 114 and so on.
        Dim y As Integer = 55

        e.Graphics.DrawString("Data", rb, Brushes.Black, 0, y, sf)
        e.Graphics.DrawString("Valor", rb, Brushes.Black, 90, y, sf)

        y += 25

        ' Prints cell 2 (opening date) and cell 5 (total) of every grid row. This includes the
        ' final totals row, whose date cell is empty, so the last printed line shows only the
        ' grand total.
        For X = 0 To dbg_apura_caixa.RowCount - 1

            e.Graphics.DrawString(dbg_apura_caixa.Rows(X).Cells(2).Value, rb, Brushes.Black, 0, y, sf)
            e.Graphics.DrawString(dbg_apura_caixa.Rows(X).Cells(5).Value, rb, Brushes.Black, 90, y, sf)
            y += 17
        Next
        ' Everything is drawn on one page; the handler never asks for another.
        e.HasMorePages = False
        sf.Dispose()
        pnC.Dispose()
        rb.Dispose()
        fb.Dispose()
    End Sub

    ''' <summary>
    ''' F4 reruns the search with the current filters, the same as bt_pesquisar, and Escape closes
    ''' the form.
    ''' </summary>
    Private Sub frm_pesq_apuracao_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Carregar_Grid_Apuracao_Caixa()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from caixa_af on each call. The totals are locals starting at zero and the
    ''' grid is cleared first, so repeated searches never accumulate.
    ''' </summary>
    Private Sub Carregar_Grid_Apuracao_Caixa()



        Dim t_desconto, t_dinheiro, t_cheque, t_debito, t_credito, t_abertura, t_app_delivery, t_total, t_ticket, t_fiado,
            t_sangria, t_refor, t_garcom, t_valor_fec, t_entrega, t_qtde_pessoas As Double
        ' The label is reset before validation, so an aborted or empty search leaves it at zero.
        lbl_valor_total.Text = "0,00"
        dbg_apura_caixa.Rows.Clear()



        ' Blank range fields are filled with the widest bounds and written back into the text
        ' boxes, so the user sees what was searched. Register ids are compared as padded
        ' 9-character text, matching the padding applied on LostFocus.
        If txt_caixa_inicial.Text = "" Then txt_caixa_inicial.Text = "000000000"
        If txt_caixa_final.Text = "" Then txt_caixa_final.Text = "999999999"
        If txt_codigo_usuario_inicial.Text = "" Then txt_codigo_usuario_inicial.Text = "0"
        If txt_codigo_usuario_final.Text = "" Then txt_codigo_usuario_final.Text = "zz"

        ' A status must be chosen before any query runs; the method exits here with the focus on
        ' the combo box.
        If cmb_status.Text = "" Then
            MsgBox("Escolha uma opção. Esta é inválida.", MsgBoxStyle.Information, "Informação.")
            cmb_status.Focus()
            Exit Sub
        End If

        ' TB is a shared recordset. A client-side cursor is required for the RecordCount test
        ' further down.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        Dim valores() As String
        ' Four query variants depend on whether a shift is given. In each one, the order of values
        ' in valores must match the order of the ? placeholders, because parameters are appended
        ' positionally. Dates are passed as yyyy/MM/dd text.
        If CMB_TURNO.Text = "" Then
            If cmb_status.Text = "" Then
                cmd.CommandText = "Select * from caixa_af where id_caixa >= ? and  id_caixa <= ? and id_usuario >= ? and id_usuario <= ? and data_abertura >= ? and data_abertura <= ?"
                valores = {txt_caixa_inicial.Text, txt_caixa_final.Text, txt_codigo_usuario_inicial.Text, txt_codigo_usuario_final.Text, Format(dt_data_inicial.Value, "yyyy/MM/dd"), Format(dt_data_final.Value, "yyyy/MM/dd")}
            Else
                cmd.CommandText = "Select * from caixa_af where id_caixa >= ? and  id_caixa <= ? and id_usuario >= ? and id_usuario <= ? and status = ? and  data_abertura >= ? and data_abertura <= ?"
                valores = {txt_caixa_inicial.Text, txt_caixa_final.Text, txt_codigo_usuario_inicial.Text, txt_codigo_usuario_final.Text, cmb_status.Text, Format(dt_data_inicial.Value, "yyyy/MM/dd"), Format(dt_data_final.Value, "yyyy/MM/dd")}
            End If

        Else
            If cmb_status.Text = "" Then

                cmd.CommandText = "Select * from caixa_af where id_caixa >= ? and  id_caixa <= ? and id_usuario >= ? and id_usuario <= ? and data_abertura >= ? and data_abertura <= ? AND turno = ?"
                valores = {txt_caixa_inicial.Text, txt_caixa_final.Text, txt_codigo_usuario_inicial.Text, txt_codigo_usuario_final.Text, Format(dt_data_inicial.Value, "yyyy/MM/dd"), Format(dt_data_final.Value, "yyyy/MM/dd"), CMB_TURNO.Text}
            Else
                cmd.CommandText = "Select * from caixa_af where id_caixa >= ? and  id_caixa <= ? and id_usuario >= ? and id_usuario <= ? and status = ? and  data_abertura >= ? and data_abertura <= ?  AND turno = ?"
                valores = {txt_caixa_inicial.Text, txt_caixa_final.Text, txt_codigo_usuario_inicial.Text, txt_codigo_usuario_final.Text, cmb_status.Text, Format(dt_data_inicial.Value, "yyyy/MM/dd"), Format(dt_data_final.Value, "yyyy/MM/dd"), CMB_TURNO.Text}
            End If
        End If
        For Each valor As String In valores
            ' Every value goes in as an adVarChar input parameter sized to its own length.
            ' Math.Max keeps the size at 1 or more, so a zero-length value still gets a valid
            ' size; for example, "000000123" is sent with size 9.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor.Length), valor))
        Next
        ' Client-side cursor, set above, so RecordCount is known before the loop.
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no matching rows the grid stays empty, no totals row is added and the label keeps
        ' "0,00".
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False

                ' From here on, a runtime error skips to the next statement. A field that cannot
                ' be formatted or summed leaves that cell or total untouched while the row is
                ' still added and the loop continues.
                On Error Resume Next
                Dim row = New DataGridViewRow()
                row.CreateCells(dbg_apura_caixa)
                row.Cells(0).Value = TB.Fields("id_caixa").Value
                row.Cells(1).Value = TB.Fields("id_usuario").Value
                ' Reorders the stored opening date from year-month-day text into day/month/year.
                ' It takes characters 1-4 as the year, 6-7 as the month and 9-10 as the day, so
                ' any single-character separator works.
                row.Cells(2).Value = Mid(TB.Fields("data_abertura").Value, 9, 2) & "/" & Mid(TB.Fields("data_abertura").Value, 6, 2) & "/" & Mid(TB.Fields("data_abertura").Value, 1, 4)
                row.Cells(3).Value = TB.Fields("hora_abertura").Value
                ' Money columns are shown with two decimals and at least one integer digit; for
                ' example, 5 becomes 5.00, using the current culture's decimal separator.
                row.Cells(4).Value = Format(TB.Fields("valor_abertura").Value, "##0.00")
                row.Cells(5).Value = Format(TB.Fields("valor_total").Value, "##0.00")
                row.Cells(6).Value = Format(TB.Fields("valor_desconto").Value, "##0.00")
                row.Cells(7).Value = Format(TB.Fields("valor_dinheiro").Value, "##0.00")
                row.Cells(8).Value = Format(TB.Fields("valor_cheque").Value, "##0.00")
                row.Cells(9).Value = Format(TB.Fields("valor_cartao_debito").Value, "##0.00")
                row.Cells(10).Value = Format(TB.Fields("valor_cartao_credito").Value, "##0.00")
                row.Cells(11).Value = Format(TB.Fields("valor_ticket").Value, "##0.00")
                row.Cells(12).Value = Format(TB.Fields("valor_app_delivery").Value, "##0.00")
                row.Cells(13).Value = Format(TB.Fields("valor_sangria").Value, "##0.00")
                row.Cells(14).Value = Format(TB.Fields("valor_entrada").Value, "##0.00")
                row.Cells(15).Value = Format(TB.Fields("valor_garcom").Value, "##0.00")
                row.Cells(16).Value = Format(TB.Fields("valor_entrega").Value, "##0.00")
                row.Cells(17).Value = Format(TB.Fields("valor_fiado").Value, "##0.00")
                row.Cells(18).Value = Format(TB.Fields("valor_fechamento").Value, "##0.00")
                row.Cells(19).Value = TB.Fields("status").Value
                row.Cells(20).Value = TB.Fields("data_fechamento").Value
                row.Cells(22).Value = TB.Fields("turno").Value
                row.Cells(23).Value = TB.Fields("qtde_pessoa").Value

                dbg_apura_caixa.Rows.Add(row)

                ' Sums use the raw field values, not the formatted cell text, so grid formatting
                ' does not affect the totals.
                t_total = t_total + TB.Fields("valor_total").Value
                t_desconto = t_desconto + TB.Fields("valor_desconto").Value
                t_dinheiro = t_dinheiro + TB.Fields("valor_dinheiro").Value
                t_cheque = t_cheque + TB.Fields("valor_cheque").Value
                t_debito = t_debito + TB.Fields("valor_cartao_debito").Value
                t_credito = t_credito + TB.Fields("valor_cartao_credito").Value
                t_ticket = t_ticket + TB.Fields("valor_ticket").Value
                t_valor_fec = t_valor_fec + TB.Fields("valor_fechamento").Value
                t_abertura = t_abertura + TB.Fields("valor_abertura").Value
                t_sangria = t_sangria + TB.Fields("valor_sangria").Value
                t_refor = t_refor + TB.Fields("valor_entrada").Value
                t_garcom = t_garcom + TB.Fields("valor_garcom").Value
                t_entrega = t_entrega + TB.Fields("valor_entrega").Value
                t_fiado = t_fiado + TB.Fields("valor_fiado").Value
                t_app_delivery = t_app_delivery + TB.Fields("valor_app_delivery").Value
                t_qtde_pessoas = t_qtde_pessoas + TB.Fields("qtde_pessoa").Value
                TB.MoveNext()
            End While


            'MONTANDO LINHA DE TOTAIS
            Dim row1 = New DataGridViewRow()
            ' The totals row fills only the money columns and the people count, leaving the id,
            ' date and status cells empty. That keeps it uncoloured in the loop below and blank in
            ' the printout's date column.
            row1.CreateCells(dbg_apura_caixa)

            row1.Cells(5).Value = Format(t_total, "##0.00")
            row1.Cells(6).Value = Format(t_desconto, "##0.00")
            row1.Cells(7).Value = Format(t_dinheiro, "##0.00")
            row1.Cells(8).Value = Format(t_cheque, "##0.00")
            row1.Cells(9).Value = Format(t_debito, "##0.00")
            row1.Cells(10).Value = Format(t_credito, "##0.00")
            row1.Cells(11).Value = Format(t_ticket, "##0.00")
            row1.Cells(18).Value = Format(t_valor_fec, "##0.00")
            ' Cell 12 is the Vlr APPD column.
            row1.Cells(12).Value = Format(t_app_delivery, "##0.00")
            row1.Cells(13).Value = Format(t_sangria, "##0.00")
            row1.Cells(14).Value = Format(t_refor, "##0.00")
            row1.Cells(15).Value = Format(t_garcom, "##0.00")
            row1.Cells(16).Value = Format(t_entrega, "##0.00")
            row1.Cells(17).Value = Format(t_fiado, "##0.00")
            ' The people count is formatted with one leading digit minimum and two decimals, like
            ' the money columns, even though it is a count.
            row1.Cells(23).Value = Format(t_qtde_pessoas, "#0.00")

            dbg_apura_caixa.Rows.Add(row1)

            On Error Resume Next

            Dim i As Integer
            ' Rows with status "Fechado" turn blue and "Aberto" turn red; any other status,
            ' including the totals row's empty cell, keeps the default colour.
            For i = 0 To dbg_apura_caixa.RowCount - 1
                If dbg_apura_caixa.Rows(i).Cells(19).Value = "Fechado" Then
                    dbg_apura_caixa.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                Else
                    If dbg_apura_caixa.Rows(i).Cells(19).Value = "Aberto" Then
                        dbg_apura_caixa.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If

                End If
            Next i
            ' Shows the grand total in the current culture's currency format, unlike the plain
            ' two-decimal grid cells.
            lbl_valor_total.Text = Format(t_total, "currency")

        End If
        ' Closed on both paths, so the shared TB is not left open between searches.
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Left-pads a typed register id to 9 digits, so "123" becomes "000000123" and text comparison
    ''' in the query orders ids numerically.
    ''' </summary>
    Private Sub txt_caixa_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_caixa_inicial.LostFocus
        If txt_caixa_inicial.Text <> "" Then
            txt_caixa_inicial.Text = txt_caixa_inicial.Text.PadLeft(9, "0")

        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Carregar_Grid_Apuracao_Caixa()
    End Sub

    Private Sub txt_caixa_final_LostFocus(sender As Object, e As EventArgs) Handles txt_caixa_final.LostFocus
        If txt_caixa_final.Text <> "" Then
            txt_caixa_final.Text = txt_caixa_final.Text.PadLeft(9, "0")
        End If
    End Sub


    ''' <summary>
    ''' Opens the detail form for the register id in column 0 of the current row; an empty id opens
    ''' nothing.
    ''' </summary>
    Private Sub dbg_apura_caixa_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_apura_caixa.CellDoubleClick
        vPesquisa = ""
        vPesquisa = dbg_apura_caixa.Item(0, dbg_apura_caixa.CurrentRow.Index).Value
        If vPesquisa <> "" Then
            frm_pesq_apuracao_caixa_detalhado.lbl_id_caixa.Text = vPesquisa
            frm_pesq_apuracao_caixa_detalhado.MdiParent = frm_menu
            frm_pesq_apuracao_caixa_detalhado.Show()
        End If
    End Sub


    Private Sub dbg_apura_caixa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_apura_caixa.CellContentClick

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    ''' <summary>
    ''' Lets the user pick a text file and copies it, with overwrite allowed, to the destination
    ''' named in cmb_impressora_caixa.
    ''' </summary>
    Private Sub bt_reimprimir_caixa_Click(sender As Object, e As EventArgs) Handles bt_reimprimir_caixa.Click

        Dim vArq As New OpenFileDialog()
        vArq.Title = "Abrir como"
        vArq.FileName = "Nome do arquivo"
        vArq.Filter = "Arquivos textos (*.txt)|*.txt"


        Dim vAbrir As DialogResult = vArq.ShowDialog()


        vPesquisa = vArq.FileName
        If vPesquisa <> "" Then
            Try

                File.Copy(vPesquisa, cmb_impressora_caixa.Text, True)

            Catch ex As FileNotFoundException
                ' A missing source file shows this message; other failures show their own error.
                MsgBox("Não foi informado nenhum arquivo para reimpressão.")
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        End If



    End Sub

    ''' <summary>
    ''' A fresh PrintDocument is created on each click and printed without a dialog; its PrintPage
    ''' event runs ImpRel1_PrintPage through the WithEvents field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ImpRel1 = New Printing.PrintDocument
        ImpRel1.Print()
    End Sub

    ''' <summary>
    ''' Shows the report form as an MDI child of frm_menu, alongside this search form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        frm_rel_apuracao_caixa_mostra.MdiParent = frm_menu
        frm_rel_apuracao_caixa_mostra.Show()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub txt_codigo_usuario_final_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo_usuario_final.TextChanged

    End Sub

    Private Sub frm_pesq_apuracao_caixa_Load(sender As Object, e As EventArgs)
        ' Destino da reimpressão (bt_reimprimir_caixa), lido da lista de impressoras do caixa.
        cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")

        ' Header visual styles must be off, or the system theme overrides the SteelBlue and white
        ' header colours set below.
        dbg_apura_caixa.EnableHeadersVisualStyles = False
        For Each vColuna As DataGridViewColumn In dbg_apura_caixa.Columns
            vColuna.HeaderCell.Style.BackColor = Color.SteelBlue
            vColuna.HeaderCell.Style.ForeColor = Color.White
        Next
    End Sub
End Class
