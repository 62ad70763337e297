' Builds a stock-quantity listing of products, filtered by a product-description range and a
' family-code range, and either opens a separate form to show it on screen or prints it. On load,
' both product combo boxes are filled with every product description in ascending order.
' Generating the report fills in default family limits, checks that all four filters have values,
' then shows the screen form or creates a PrintDocument and prints it. Printing raises the
' PrintPage handler, which reads the four filter controls directly and draws the whole report on
' one page.
Imports ADODB
Imports System.Drawing.Printing

Public Class frm_rel_lista_estoque
    Private WithEvents ImpRel1 As PrintDocument

    Public Property PaperSize As PaperSize

    ''' <summary>
    ''' Draws the heading box, the company name, the column headers and one line per product that
    ''' matches the filters. Each matching row moves the next line down by 17 units. Setting
    ''' HasMorePages to False keeps everything on a single page.
    ''' </summary>
    Private Sub ImpRel1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpRel1.PrintPage
        Dim nome_relatorio As New Font("Arial", 12, FontStyle.Bold)
        Dim fonte_pequena As New Font("Arial", 8, FontStyle.Regular)

        Dim x As Single = e.MarginBounds.Left
        Dim BoxLeft As Single = 0
        Dim BoxTop As Single = 0
        Dim DescRel As Single = 280
        Dim DescAbaixoRel As Single = 50

        Dim Box As New RectangleF(BoxLeft, BoxTop, DescRel, DescAbaixoRel)

        Dim ODemonstrativoBox As Pen = New Pen(Color.Black)
        ' A 280 by 50 outline at the origin frames the company name at y 5 and the report title at
        ' y 30.
        e.Graphics.DrawRectangle(ODemonstrativoBox, BoxLeft, BoxTop, DescRel, DescAbaixoRel)

        ' The company name comes from the first row of the empresa table; when that table is
        ' empty, no name is drawn.
        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("razao_social").Value, nome_relatorio, Brushes.Black, 3, 5, New StringFormat)
        End If
        TBPESQ.Close()

        e.Graphics.DrawString("QUANTIDADE EM ESTOQUE", fonte_pequena, Brushes.Black, 3, 30, New StringFormat)

        Dim altura As Integer

        altura = 55
        e.Graphics.DrawString("Codigo", fonte_pequena, Brushes.Black, 0, altura, New StringFormat)
        e.Graphics.DrawString("Produto", fonte_pequena, Brushes.Black, 50, altura, New StringFormat)
        e.Graphics.DrawString("Qtde", fonte_pequena, Brushes.Black, 235, altura, New StringFormat)

        altura = altura + 25

        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        ' The ? placeholders are bound by position, so the four parameters must be appended in the
        ' order start description, end description, start family, end family. Both ranges are
        ' inclusive and compared as text.
        cmd.CommandText = "select * from produto where descricao >= ? and descricao <= ? and id_familia >= ? and id_familia <= ? order by descricao"
        ' Math.Max keeps the declared parameter size at least 1, even when a text box is empty.
        cmd.Parameters.Append(cmd.CreateParameter("produto_inicial", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_produto_inicial.Text)), cmb_produto_inicial.Text))
        cmd.Parameters.Append(cmd.CreateParameter("produto_final", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_produto_final.Text)), cmb_produto_final.Text))
        cmd.Parameters.Append(cmd.CreateParameter("familia_inicial", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_familia_inicial.Text)), txt_familia_inicial.Text))
        cmd.Parameters.Append(cmd.CreateParameter("familia_final", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_familia_final.Text)), txt_familia_final.Text))

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF <> True
                ' With the checkbox ticked, rows whose stock is zero or negative are skipped, and
                ' the line position does not advance for them.
                If chk_estoque_maior_que_zero.Checked = True Then
                    If TB.Fields("quantidade_estoque").Value > 0 Then
                        e.Graphics.DrawString(TB.Fields("id_produto").Value, fonte_pequena, Brushes.Black, 0, altura, New StringFormat)
                        ' Mid limits the description to its first 25 characters so it stays clear
                        ' of the quantity column at x 235.
                        e.Graphics.DrawString(Mid(TB.Fields("descricao").Value, 1, 25), fonte_pequena, Brushes.Black, 50, altura, New StringFormat)
                        ' "##0.00" always gives two decimals, for example 5 becomes "5.00" and
                        ' 1234.5 becomes "1234.50".
                        e.Graphics.DrawString(Format(TB.Fields("quantidade_estoque").Value, "##0.00"), fonte_pequena, Brushes.Black, 235, altura, New StringFormat)
                        altura = altura + 17
                    End If
                Else
                    e.Graphics.DrawString(TB.Fields("id_produto").Value, fonte_pequena, Brushes.Black, 0, altura, New StringFormat)
                    e.Graphics.DrawString(Mid(TB.Fields("descricao").Value, 1, 25), fonte_pequena, Brushes.Black, 50, altura, New StringFormat)
                    e.Graphics.DrawString(Format(TB.Fields("quantidade_estoque").Value, "##0.00"), fonte_pequena, Brushes.Black, 235, altura, New StringFormat)
                    altura = altura + 17
                End If

                TB.MoveNext()
            Loop
        End If
        TB.Close()
        ' Example with three rows: they are drawn at 80, 97 and 114, the position ends at 131, and
        ' the closing "_" marker lands at 161.
        altura = altura + 30
        e.Graphics.DrawString("_", fonte_pequena, Brushes.Black, 0, altura, New StringFormat)

        e.HasMorePages = False
        ODemonstrativoBox.Dispose()
        fonte_pequena.Dispose()
        nome_relatorio.Dispose()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar_Relatorio()
    End Sub

    ''' <summary>
    ''' Clears only the four range fields; the checkbox and the output options keep their state.
    ''' </summary>
    Private Sub Rotina_Limpar_Relatorio()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""
    End Sub

    ''' <summary>
    ''' F4 generates the report, F5 clears the filters and Escape closes the form.
    ''' </summary>
    Private Sub frm_rel_lista_estoque_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next control.
    ''' </summary>
    Private Sub frm_rel_lista_estoque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_lista_estoque_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Produtos()
    End Sub

    ''' <summary>
    ''' Both combo boxes get the same description list in ascending order, so the start and end of
    ''' the range are picked from the same ordering the report query uses.
    ''' </summary>
    Private Sub Carregar_Produtos()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF <> True
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' At least one output option must be chosen before the report is generated from the
        ' button.
        If opt_tela.Checked = False And opt_termica.Checked = False Then
            MsgBox("Escolha como deseja visualizar o relatório.", vbInformation, "Informação.")
            Exit Sub
        End If

        Call Rotina_Gerar_Relatorio()

    End Sub

    Private Sub Rotina_Gerar_Relatorio()
        ' An empty family range defaults to 000001 through 999999. These are six-digit strings, so
        ' the text comparison in the query covers every padded code.
        If txt_familia_inicial.Text = "" Then
            txt_familia_inicial.Text = "000001"
        End If
        If txt_familia_final.Text = "" Then
            txt_familia_final.Text = "999999"
        End If

        ' Both product descriptions are required; without them nothing is shown or printed.
        If cmb_produto_inicial.Text = "" Then
            Exit Sub
        End If
        If cmb_produto_final.Text = "" Then
            Exit Sub
        End If

        If txt_familia_inicial.Text = "" Then
            Exit Sub
        End If
        If txt_familia_final.Text = "" Then
            Exit Sub
        End If

        ' The screen option shows a separate MDI child form and returns. Otherwise a new
        ' PrintDocument is printed, which raises ImpRel1_PrintPage.
        If opt_tela.Checked = True Then
            frm_rel_lista_estoque_mostra.MdiParent = frm_menu
            frm_rel_lista_estoque_mostra.Show()
            Exit Sub
        Else
            ImpRel1 = New PrintDocument
            ImpRel1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Left-padding to six digits (for example "12" becomes "000012") makes the family text compare
    ''' correctly against the six-digit defaults in the query.
    ''' </summary>
    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' vOnde_Vou records which family text box the lookup form is opened for, before that form
        ' is shown as an MDI child.
        vOnde_Vou = "frm_rel_lista_estoque.txt_familia_inicial"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Same as the button above, but names the end-of-range family text box.
        vOnde_Vou = "frm_rel_lista_estoque.txt_familia_final"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()
    End Sub
End Class
