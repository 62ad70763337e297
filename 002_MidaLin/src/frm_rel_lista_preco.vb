''' <summary>
''' Lists products with their sale prices, filtered by a product description range and a family code
''' range typed on the form. The list can go to one of two screen forms or to the printer, either as
''' one flat list or grouped by family. Rotina_Gerar_Relatorio picks the route from the option
''' buttons. For printing, it readies the shared recordsets and calls Print, and each PrintPage call
''' resumes from where those recordsets stopped on the previous page. On load, both product combos
''' are filled with every product description in description order.
''' </summary>
Public Class frm_rel_lista_preco

    ''' <summary>
    ''' Rotina_Gerar_Relatorio creates a new document for each print run: ImRel1 prints the flat
    ''' list from TB, and ImpRel2 prints the list grouped by family.
    ''' </summary>
    Private WithEvents ImRel1 As Printing.PrintDocument
    Private WithEvents ImpRel2 As Printing.PrintDocument
    ' True while the family report continues on the next page from the current family and product rows.
    Private produto_pendente As Boolean
    Public Property PaperSize As Printing.PaperSize

    ''' <summary>
    ''' Doubles each backslash and each single quote so the text can sit inside a single-quoted SQL
    ''' literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function Texto_Sql(valor As String) As String
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Draws rows from TB starting at its current position, so Rotina_Gerar_Relatorio must open TB
    ''' and move it to the first row before Print. Each page draws rows until the page is full; the
    ''' last page leaves TB at EOF.
    ''' </summary>
    Private Sub ImRel1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImRel1.PrintPage
        Dim ft As Font
        ft = New Font("Arial", 12, FontStyle.Bold) 'fonte principal

        Dim fr As Font
        fr = New Font("Arial", 8, FontStyle.Regular) 'fonte secundária

        Dim x As Single = e.MarginBounds.Left
        Dim pontoX As Single = 0.0F ' Ponto inicial no eixo X
        Dim pontoY As Single = 0.0F ' Ponto inicial no eixo Y
        Dim largura As Single = 280.0F ' Largura do retângulo
        Dim altura As Single = 50.0F ' Altura do retângulo
        Dim retangulo As New RectangleF(pontoX, pontoY, largura, altura) ' Define o retângulo

        Dim lapis As New Pen(Color.Black)
        ' The frame around the company name and title is drawn at the page origin (0,0) and
        ' measures 280 by 50, so it ignores the margins.
        e.Graphics.DrawRectangle(lapis, pontoX, pontoY, largura, altura)

        'buscar empresa
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao,
                ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockBatchOptimistic)

        ' If the empresa table has no rows, the page is printed without a company name.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, ft, Brushes.Black, 3.0F, 5.0F, New StringFormat())
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("PRODUTOS CADASTRADOS", fr, Brushes.Black, 3.0F, 30.0F, New StringFormat())

        ' Column headings sit at y 55 with columns at x 0, 55 and 245, so data rows start at y 80.
        Dim pos As Integer = 55

        e.Graphics.DrawString("Codigo", fr, Brushes.Black, 0.0F, pos, New StringFormat())
        e.Graphics.DrawString("Produto", fr, Brushes.Black, 55.0F, pos, New StringFormat())
        e.Graphics.DrawString("Valor", fr, Brushes.Black, 245.0F, pos, New StringFormat())

        pos = pos + 25

        ' Each row takes 17 units and is drawn only if it ends inside the bottom margin; with a
        ' bottom of 1000, rows are drawn at y 80 through 981, which is 54 rows per page.
        While Not TB.EOF AndAlso pos + 17 <= e.MarginBounds.Bottom
            e.Graphics.DrawString(TB.Fields("id_produto").Value, fr, Brushes.Black, 0.0F, pos, New StringFormat())
            ' The description is cut to 27 characters so it stays clear of the value column at x
            ' 245.
            e.Graphics.DrawString(Mid(TB.Fields("descricao").Value, 1, 27), fr, Brushes.Black, 55.0F, pos, New StringFormat())
            ' Prints two decimals with at least one integer digit, e.g. 5 prints as 5.00 and
            ' 1234.5 as 1234.50.
            e.Graphics.DrawString(Format(TB.Fields("valor_venda").Value, "##0.00"), fr, Brushes.Black, 245.0F, pos, New StringFormat())
            TB.MoveNext()
            pos = pos + 17
        End While

        ' Another page is requested while rows remain.
        e.HasMorePages = Not TB.EOF

        ' The fonts and pen are created anew on each page, so they are disposed on each page too.
        ft.Dispose()
        fr.Dispose()
        lapis.Dispose()

    End Sub

    ''' <summary>
    ''' Every family row in the range typed on the form is visited, and each one runs its own
    ''' product query limited by the product description range.
    ''' </summary>
    Private Sub ImRel2_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles ImpRel2.PrintPage
        Dim ft As Font
        ft = New Font("Arial", 12, FontStyle.Bold) 'fonte principal

        Dim fr As Font
        fr = New Font("Arial", 8, FontStyle.Regular) 'fonte secundária

        Dim ffr As Font
        ffr = New Font("Arial", 8, FontStyle.Bold) 'fonte secundária

        Dim x As Single = e.MarginBounds.Left
        Dim pontoX As Single = 0.0F ' Ponto inicial no eixo X
        Dim pontoY As Single = 0.0F ' Ponto inicial no eixo Y
        Dim largura As Single = 280.0F ' Largura do retângulo
        Dim altura As Single = 50.0F ' Altura do retângulo
        Dim retangulo As New RectangleF(pontoX, pontoY, largura, altura) ' Define o retângulo

        Dim lapis As New Pen(Color.Black)
        e.Graphics.DrawRectangle(lapis, pontoX, pontoY, largura, altura)

        'buscar empresa
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao,
                ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, ft, Brushes.Black, 3.0F, 5.0F, New StringFormat())
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("FAMILIA X PRODUTOS", fr, Brushes.Black, 3.0F, 30.0F, New StringFormat())

        Dim pos As Integer = 55

        ' Only the first page opens the family query; on a continuation page TBPESQ1 is still open
        ' and positioned on the family being printed.
        If Not produto_pendente Then
            TBPESQ1 = New ADODB.Recordset
            TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPESQ1.Open("Select * from familia where id_familia >= '" & Texto_Sql(txt_familia_inicial.Text) & "' and id_familia <= '" & Texto_Sql(txt_familia_final.Text) & "'", Conexao,
                             ADODB.CursorTypeEnum.adOpenDynamic,
                             ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' With no families in range, HasMorePages keeps its default of False and a single
        ' header-only page is printed.
        If TBPESQ1.RecordCount > 0 Then
            If Not produto_pendente Then TBPESQ1.MoveFirst()

            While Not TBPESQ1.EOF

                ' When resuming, TB is reused as left open by the previous page, positioned on the
                ' next product not yet printed.
                If Not produto_pendente Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open("select * from produto where descricao >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and descricao <= '" & Texto_Sql(cmb_produto_final.Text) & "' and id_familia = '" & Texto_Sql(CStr(TBPESQ1.Fields("id_familia").Value)) & "' order by descricao", Conexao,
                         ADODB.CursorTypeEnum.adOpenDynamic,
                         ADODB.LockTypeEnum.adLockOptimistic)
                End If

                If TB.RecordCount > 0 Then

                    ' MoveFirst runs only for a new family; after that the flag is cleared, so
                    ' from here it records only whether this page has run out of room.
                    If Not produto_pendente Then TB.MoveFirst()
                    produto_pendente = False
                    ' A family block needs 67 units before its first row fits (25 for the title,
                    ' 25 for the headings, 17 for one row). If that does not fit, the whole family
                    ' moves to the next page. The pos > 55 test always lets the first block on a
                    ' page print, so a short page cannot defer the same family forever.
                    If pos > 55 AndAlso pos + 67 > e.MarginBounds.Bottom Then
                        produto_pendente = True
                        Exit While
                    End If
                    ' Because this runs on continuation pages too, the family title and column
                    ' headings are repeated above the remaining rows.
                    e.Graphics.DrawString("Familia " & TBPESQ1.Fields("descricao_familia").Value, ffr, Brushes.Black, 0.0F, pos, New StringFormat())
                    pos = pos + 25

                    e.Graphics.DrawString("Codigo", fr, Brushes.Black, 0.0F, pos, New StringFormat())
                    e.Graphics.DrawString("Produto", fr, Brushes.Black, 55.0F, pos, New StringFormat())
                    e.Graphics.DrawString("Valor", fr, Brushes.Black, 245.0F, pos, New StringFormat())
                    pos = pos + 25
                    While Not TB.EOF
                        ' This check comes before drawing. Exit While leaves only this inner loop,
                        ' with TB on the first undrawn row.
                        If pos + 17 > e.MarginBounds.Bottom Then
                            produto_pendente = True
                            Exit While
                        End If
                        e.Graphics.DrawString(TB.Fields("id_produto").Value, fr, Brushes.Black, 0.0F, pos, New StringFormat())
                        e.Graphics.DrawString(Mid(TB.Fields("descricao").Value, 1, 27), fr, Brushes.Black, 55.0F, pos, New StringFormat())
                        e.Graphics.DrawString(Format(TB.Fields("valor_venda").Value, "##0.00"), fr, Brushes.Black, 245.0F, pos, New StringFormat())
                        TB.MoveNext()
                        pos = pos + 17
                    End While
                End If
                ' Leaving here skips TB.Close and TBPESQ1.MoveNext, so both recordsets keep their
                ' place for the next PrintPage call.
                If produto_pendente Then Exit While
                TB.Close()
                ' Adds a 25-unit gap after each family, including families with no matching
                ' products, which print nothing but still take this gap.
                pos = pos + 25
                TBPESQ1.MoveNext()
            End While
            e.HasMorePages = produto_pendente
        End If
        ' When a page ends early, TBPESQ1 stays open for the next page; it is closed only after
        ' the last family.
        If Not produto_pendente Then TBPESQ1.Close()

        ft.Dispose()
        fr.Dispose()
        ffr.Dispose()
        lapis.Dispose()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Relatorio()
    End Sub

    ''' <summary>
    ''' Blank family boxes do not stay blank for a report: Rotina_Gerar_Relatorio fills them with
    ''' default bounds.
    ''' </summary>
    Private Sub Rotina_Limpar_Relatorio()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""

    End Sub
    ''' <summary>
    ''' F4 generates the report, F5 clears the filters, and Esc closes the form, matching the
    ''' buttons.
    ''' </summary>
    Private Sub frm_rel_lista_preco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.F4 Then
            Rotina_Gerar_Relatorio()

        ElseIf e.KeyCode = Windows.Forms.Keys.F5 Then
            Rotina_Limpar_Relatorio()

        ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_rel_lista_preco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter moves focus to the next control as Tab would, and Handled stops the Enter
        ' character itself from reaching the control.
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            Windows.Forms.SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_rel_lista_preco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Produtos()
        ' The printer combo is bound to the list read from a comma-separated file.
        cmb_impressora_caixa.DataSource = class_ler_arquivo_Impressora.lerArquivoCaixa("c:\MidaLin\caixa.txt", ",")

    End Sub

    ''' <summary>
    ''' Loads every product description into both range combos, in the same description order the
    ''' range filters compare against. TB is closed afterwards so the report code can reopen it.
    ''' </summary>
    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao,
                 ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Gerar_Relatorio()
    End Sub

    Private Sub Rotina_Gerar_Relatorio()
        ' Blank family bounds become 000000 and 999999, which covers every six-digit code. They
        ' are written back into the boxes because both print handlers build their queries from the
        ' box text.
        If txt_familia_inicial.Text = "" Then
            txt_familia_inicial.Text = "000000"
        End If

        If txt_familia_final.Text = "" Then
            txt_familia_final.Text = "999999"
        End If

        ' Either screen option opens its display form as an MDI child of frm_menu. This happens
        ' only when both product bounds are filled in; the family checks always pass here because
        ' of the defaults set above.
        If opt_tela.Checked = True Or opt_tela_por_familia.Checked Then

            ' If either product bound is empty, nothing is shown and no message is given.
            If cmb_produto_inicial.Text <> "" Then
                If cmb_produto_final.Text <> "" Then
                    If txt_familia_inicial.Text <> "" Then
                        If txt_familia_final.Text <> "" Then
                            If opt_tela.Checked Then
                                frm_rel_lista_preco_mostra.MdiParent = frm_menu
                                frm_rel_lista_preco_mostra.Show()
                            Else
                                If opt_tela_por_familia.Checked Then
                                    frm_rel_lista_preco_familia_mostra.MdiParent = frm_menu
                                    frm_rel_lista_preco_familia_mostra.Show()
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Else
            ' Clearing the flag before Print makes the first PrintPage call open fresh family and
            ' product queries instead of resuming.
            If opt_produto_familia.Checked Then 'impressão por familia
                ImpRel2 = New Printing.PrintDocument
                produto_pendente = False
                ImpRel2.Print()
            Else
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The two queries differ only in sort order: by product code or by description.
                If opt_ordem_numerica.Checked = True Then
                    TB.Open("select * from produto where descricao >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and descricao <= '" & Texto_Sql(cmb_produto_final.Text) & "' and id_familia >= '" & Texto_Sql(txt_familia_inicial.Text) & "' and id_familia <= '" & Texto_Sql(txt_familia_final.Text) & "' order by id_produto", Conexao,
                         ADODB.CursorTypeEnum.adOpenDynamic,
                         ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    TB.Open("select * from produto where descricao >= '" & Texto_Sql(cmb_produto_inicial.Text) & "' and descricao <= '" & Texto_Sql(cmb_produto_final.Text) & "' and id_familia >= '" & Texto_Sql(txt_familia_inicial.Text) & "' and id_familia <= '" & Texto_Sql(txt_familia_final.Text) & "' order by descricao", Conexao,
                         ADODB.CursorTypeEnum.adOpenDynamic,
                         ADODB.LockTypeEnum.adLockOptimistic)
                End If
                ' With no matching products nothing is printed, unlike the family report, which
                ' still prints a header page.
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()

                    ImRel1 = New Printing.PrintDocument
                    ImRel1.Print()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Pads the code with leading zeros to six characters, e.g. 42 becomes 000042, so it compares
    ''' like the default bounds; longer text is left as it is.
    ''' </summary>
    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0"c)
        End If

    End Sub

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0"c)
        End If

    End Sub

    ''' <summary>
    ''' Both buttons open the family search, each naming in vOnde_Vou the box the pick goes to.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vOnde_Vou = "frm_rel_lista_preco.txt_familia_inicial"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        vOnde_Vou = "frm_rel_lista_preco.txt_familia_final"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()

    End Sub
End Class
