''' <summary>
''' Windows form that takes a customer and a due-date range and produces accounts-receivable
''' reports. F4 and the search button both call Rotina_Gerar_Relatorio, which acts only on the first
''' checked option. It either opens one of the report forms under frm_menu or prints a compact list
''' through ImpRel1, whose PrintPage handler looks up the customer named in cmb_fornecedor_inicial
''' and draws that customer's open titles with a total. The grouped summary option first rebuilds
''' the pesquisa_resumo_contas_receber table through Efetuar_Pesquisa. All queries run on the
''' connection Conexao and reuse the recordset variables TB and TBPESQ one after another.
''' </summary>
Public Class frm_rel_contas_receber_1

    ''' <summary>
    ''' Document for the direct-print option, declared WithEvents so that ImpRel1_PrintPage draws
    ''' its page.
    ''' </summary>
    Private WithEvents ImpRel1 As Printing.PrintDocument


    ''' <summary>
    ''' These shortcuts match the buttons: F4 does what bt_pesquisar does, F5 what bt_limpar does,
    ''' and Escape what bt_sair does.
    ''' </summary>
    Private Sub frm_rel_contas_receber_1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Backslashes and single quotes are doubled so the value can sit inside a quoted SQL literal,
    ''' and Nothing or DBNull gives an empty string; for example O'Brien\x becomes O''Brien\\x.
    ''' </summary>
    Private Function Escapar_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    Private Sub ImpRel1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpRel1.PrintPage
        ' Turns the customer name into its id and stores it in txt_id_cliente, which the title
        ' query below filters on; if no name matches, txt_id_cliente keeps its earlier value.
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from cliente where razao_social = '" & Escapar_Sql(cmb_fornecedor_inicial.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            txt_id_cliente.Text = TBPESQ.Fields("id_cliente").Value
        End If
        TBPESQ.Close()
        Dim fontX As New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
        Dim fontY As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        Dim posYx As Single = e.MarginBounds.Left
        Dim X As Single
        Dim Y As Single
        Dim larguraX As Single
        Dim alturaX As Single
        X = 0
        Y = 0
        ' The header box is 280 by 50 at the page origin (0,0), not at the margin corner, and the
        ' company name and caption are drawn inside it.
        larguraX = 280
        alturaX = 50
        Dim Area As New System.Drawing.RectangleF(X, Y, larguraX, alturaX)
        Dim CanetaX As New Pen(Color.Black)
        e.Graphics.DrawRectangle(CanetaX, X, Y, larguraX, alturaX)
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only the first empresa row is used, and its razao_social is drawn at (3,5) in the bold
        ' font.
        TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, fontX, Brushes.Black, 3, 5, New StringFormat)
        End If
        TBPESQ.Close()
        e.Graphics.DrawString("CONTAS A RECEBER", fontY, Brushes.Black, 3, 30, New StringFormat)
        Dim yPosicao As Integer
        ' Column x positions are 0 for the title, 70 for the date and 200 for the value; the
        ' header sits at y 55 and each data row is 25 lower, so the first row is at 80 and the
        ' second at 105.
        yPosicao = 55
        e.Graphics.DrawString("Título", fontY, Brushes.Black, 0, yPosicao, New StringFormat)
        e.Graphics.DrawString("Data Lançamento", fontY, Brushes.Black, 70, yPosicao, New StringFormat)
        e.Graphics.DrawString("Valor", fontY, Brushes.Black, 200, yPosicao, New StringFormat)
        yPosicao = yPosicao + 25
        ' Reset on each print so a total from an earlier print is not carried over.
        vSoma_Valor = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Selects the customer's open titles whose due date lies between the two pickers, both
        ' ends included, with the dates formatted by the yyyy/MM/dd pattern.
        TB.Open("select * from contas_receber where id_cliente = '" & Escapar_Sql(txt_id_cliente.Text) & "' and status = 'Aberto' and data_vencimento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_vencimento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' All rows go on this one page, since the handler ends with HasMorePages = False.
            While TB.EOF = False
                e.Graphics.DrawString(TB.Fields("id_titulo").Value, fontY, Brushes.Black, 0, yPosicao, New StringFormat)
                e.Graphics.DrawString(TB.Fields("data_vencimento").Value, fontY, Brushes.Black, 70, yPosicao, New StringFormat)
                ' Shown with at least one integer digit and two decimals, so 1234.5 prints as
                ' 1234.50.
                e.Graphics.DrawString(Format(TB.Fields("valor_principal").Value, "##0.00"), fontY, Brushes.Black, 200, yPosicao, New StringFormat)
                vSoma_Valor = vSoma_Valor + TB.Fields("valor_principal").Value
                yPosicao = yPosicao + 25
                TB.MoveNext()
            End While
        End If
        TB.Close()
        vSoma_Valor = Format(vSoma_Valor, "#0.00")
        e.Graphics.DrawString("TOTAL DA CONTA", fontX, Brushes.Black, 0, yPosicao, New StringFormat)
        e.Graphics.DrawString(Format(vSoma_Valor, "#0.00"), fontX, Brushes.Black, 200, yPosicao, New StringFormat)
        yPosicao = yPosicao + 50
        e.Graphics.DrawString("Fim...", fontY, Brushes.Black, 0, yPosicao, New StringFormat)
        e.HasMorePages = False
    End Sub

    Private Sub frm_rel_contas_receber_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into Tab, so it moves focus to the next control instead of
        ' reaching the focused one.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_contas_receber_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Clientes()
        ' cmb_impressora is filled from the comma-separated file c:\MidaLin\caixa.txt.
        cmb_impressora.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")
    End Sub

    ''' <summary>
    ''' Adds every customer name, in alphabetical order, to both customer combos; the combos are not
    ''' cleared first, and this runs only from Load.
    ''' </summary>
    Private Sub Carregar_Clientes()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub frm_rel_contas_receber_1_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Relatorio()
    End Sub

    ''' <summary>
    ''' Only the customer fields and status are cleared, so the date pickers and checkboxes keep
    ''' their values for the next report.
    ''' </summary>
    Private Sub Rotina_Limpar_Relatorio()
        cmb_fornecedor_inicial.Text = ""
        cmb_fornecedor_final.Text = ""
        cmb_status.Text = ""
        txt_id_cliente.Text = ""
    End Sub

    Private Sub Rotina_Gerar_Relatorio()
        ' The options are checked in this order and only the first checked one runs; if none is
        ' checked, nothing is produced but the fields are still cleared.
        If chk_imprimir_relatorio_por_dia.Checked = True Then
            frm_rel_contas_receber_1_mostra.MdiParent = frm_menu
            frm_rel_contas_receber_1_mostra.Show()
        ElseIf chk_relatorio_detalhado.Checked = True Then
            frm_rel_contas_receber_2_mostra.MdiParent = frm_menu
            frm_rel_contas_receber_2_mostra.Show()
        ElseIf chk_termica.Checked = True Then
            ' A new document is created on each print. Because the field is WithEvents, assigning
            ' it re-attaches ImpRel1_PrintPage. No printer is set, so the system default printer is
            ' used.
            ImpRel1 = New Printing.PrintDocument
            ' Print runs the PrintPage handler before it returns, so the customer name is read
            ' before Rotina_Limpar_Relatorio clears it below.
            ImpRel1.Print()
        ElseIf chk_relatorio_agrupado_por_cliente.Checked Then
            frm_rel_contas_receber_3_mostra.MdiParent = frm_menu
            frm_rel_contas_receber_3_mostra.Show()
        ElseIf chk_agrupado_resumido.Checked Then
            ' Runs first so pesquisa_resumo_contas_receber holds fresh totals for the chosen date
            ' range when the summary form opens.
            Efetuar_Pesquisa()
            frm_rel_contas_receber_4_mostra.MdiParent = frm_menu
            frm_rel_contas_receber_4_mostra.Show()
        End If
        Rotina_Limpar_Relatorio()
    End Sub
    ''' <summary>
    ''' Empties the summary table, then walks every open title due in the range; a customer's first
    ''' title inserts a row, and later titles add to it, so titles of 100 and 50 for one customer
    ''' leave a row of 150.
    ''' </summary>
    Private Sub Efetuar_Pesquisa()
        TBPESQ1 = New ADODB.Recordset
        TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Opening a recordset on a delete statement runs it, which clears the previous totals.
        TBPESQ1.Open("delete from pesquisa_resumo_contas_receber", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from contas_receber where status = 'Aberto' and data_vencimento >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_vencimento <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            While TB.EOF = False
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Checks whether this customer already has a summary row, which decides between
                ' insert and update below.
                TBPESQ.Open("Select * from pesquisa_resumo_contas_receber where id_cliente = '" & Escapar_Sql(TB.Fields("id_cliente").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount = 0 Then
                    ' Commas become dots so a value that VB writes as 12,50 under a comma-decimal
                    ' culture goes into the SQL as 12.50.
                    Conexao.Execute("insert into pesquisa_resumo_contas_receber(id_cliente,nome_cliente,valor_total) value ('" & Escapar_Sql(TB.Fields("id_cliente").Value) & "', '" & Escapar_Sql(TB.Fields("razao_social").Value) & "','" & Replace(TB.Fields("valor_total").Value, ",", ".") & "')")
                Else
                    Dim vSomaA As Double
                    Dim vSomaB As Double
                    vSomaA = TBPESQ.Fields("valor_total").Value
                    ' The new total is the stored total plus this title's valor_total, and it is
                    ' written back with the same comma-to-dot replacement.
                    vSomaB = TBPESQ.Fields("valor_total").Value + TB.Fields("valor_total").Value
                    Conexao.Execute("update pesquisa_resumo_contas_receber set valor_total = '" & Replace(vSomaB, ",", ".") & "' where id_cliente = '" & Escapar_Sql(TB.Fields("id_cliente").Value) & "'")
                End If
                TBPESQ.Close()
                TB.MoveNext()
            End While
        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Gerar_Relatorio()
    End Sub

    Private Sub cmb_fornecedor_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor_inicial.LostFocus

    End Sub

    Private Sub cmb_fornecedor_inicial_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fornecedor_inicial.SelectedIndexChanged
    End Sub
End Class
