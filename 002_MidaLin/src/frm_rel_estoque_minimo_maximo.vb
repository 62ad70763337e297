''' <summary>
''' Builds a stock report that sets each product's stock against its minimum and maximum and against
''' its sales over the last four weeks, filtered by a product-description range and a family range.
''' The form load and every report run first zero the four weekly columns semana_1 to semana_4 of
''' every row in produto. They then add each comanda_b quantity from the last 28 days into one of
''' those columns, chosen by how many days old the order is. Rotina_Gerar_Relatorio (F4 or
''' bt_pesquisar) then opens a separate display form, while Button3 fills this form's own grid from
''' produto. The connection, the recordset TB, the sql text and vOnde_Vou are shared globals, and
''' zeroing must come before accumulating because the updates add to the stored value.
''' </summary>
Public Class frm_rel_estoque_minimo_maximo

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Relatorio()
    End Sub

    ''' <summary>
    ''' Emptying the family boxes lets Faixa_De_Familias_Padrao fill in the full default range on
    ''' the next run.
    ''' </summary>
    Private Sub Rotina_Limpar_Relatorio()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""
    End Sub

    Private Sub frm_rel_estoque_minimo_maximo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar_Relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
    Private Sub frm_rel_estoque_minimo_maximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so Enter moves focus to the next control; Handled stops the Enter
        ' key's normal processing.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_estoque_minimo_maximo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Has no WHERE clause, so the weekly totals of every product are reset, not only those in
        ' the filter.
        sql = "update produto set semana_1 = '0',semana_2 = '0',semana_3 = '0', semana_4 = '0'"
        Conexao.Execute(sql)

        'DEFINE AS PROPRIEDADES DO DBGRID
        dbg_pesquisa.EnableHeadersVisualStyles = False
        ' These header colours show only because header visual styles are switched off just above.
        ' The grid must have at least 14 columns, or Columns(13) throws.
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
        dbg_pesquisa.Columns(11).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(11).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(12).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(12).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns(13).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns(13).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Call Carregar_Produtos()

    End Sub

    ''' <summary>
    ''' Fills both product combos with every description, sorted, so the start and end picks form a
    ''' text range for the queries. It is called only from Load, since Items is never cleared and a
    ''' second call would duplicate every entry.
    ''' </summary>
    Private Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real count, so the > 0 test below works.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Binds each value, in order, to the next ? placeholder as a varchar input, so the arguments
    ''' must follow the order of the ? marks. The size is the text length with a floor of 1, e.g.
    ''' "ABC" gives 3 and "" gives 1.
    ''' </summary>
    Private Function Criar_Comando(texto As String, ParamArray valores() As String) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As String In valores
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return comando
    End Function

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Gerar_Relatorio()
    End Sub

    ''' <summary>
    ''' Recomputes the weekly totals for the current filter, then shows the minimum or maximum
    ''' display form.
    ''' </summary>
    Private Sub Rotina_Gerar_Relatorio()
        ' Zeroing comes first because the updates below add to the current value; without it, each
        ' run would stack on the totals of the run before.
        sql = "update produto set semana_1 = '0',semana_2 = '0',semana_3 = '0', semana_4 = '0'"
        Conexao.Execute(sql)

        ' Only the family bounds get defaults. Empty product bounds make the description range
        ' match only empty descriptions.
        Faixa_De_Familias_Padrao()

        Dim data_inicio, data_fim As Date
        ' Going through text drops the time of day, so the day counts below are whole calendar
        ' days; data_inicio is 28 days back.
        data_inicio = Format(Now.AddDays(-28), "dd/MM/yyyy")
        data_fim = Format(Now, "dd/MM/yyyy")

        Dim intervalo As Integer
        Dim data_pedido As Date

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' The four bounds are compared as text, so the six-digit padding of family codes makes
        ' them order like numbers, e.g. "000012" < "000100". The date limit is built into the SQL
        ' as yyyy/MM/dd text.
        TB.Open(Criar_Comando("Select * from comanda_b where descricao_produto >= ? and descricao_produto <= ? and id_familia >= ? and id_familia <= ? and data_emissao >= '" & Format(data_inicio, "yyyy/MM/dd") & "'", cmb_produto_inicial.Text, cmb_produto_final.Text, txt_familia_inicial.Text, txt_familia_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False

                data_pedido = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")

                ' Counts days from the order date to today, e.g. an order from 10 days ago gives
                ' 10.
                intervalo = DateDiff(DateInterval.Day, data_pedido, data_fim).ToString()

                ' Buckets: 0–7 goes to semana_1 (eight days, today included), 8–14 to semana_2,
                ' 15–21 to semana_3 and 22–28 to semana_4. The 10-day example lands in semana_2.
                If intervalo >= 0 And intervalo <= 7 Then
                    ' The decimal comma becomes a dot for the SQL text, e.g. "2,5" becomes "2.5".
                    ' The value is added to the product's current total.
                    sql = "update produto set semana_1 = semana_1 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 8 And intervalo <= 14 Then
                    sql = "update produto set semana_2 = semana_2 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 15 And intervalo <= 21 Then
                    sql = "update produto set semana_3 = semana_3 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 22 And intervalo <= 28 Then
                    sql = "update produto set semana_4 = semana_4 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                End If

                Conexao.Execute(sql)

                TB.MoveNext()
            Loop

        End If

        ' The display opens only if all four boxes hold text and one option is checked. The family
        ' boxes always do after the defaults, so in practice the product boxes and the options
        ' decide. Otherwise the totals are updated but nothing is shown.
        If cmb_produto_inicial.Text <> "" Then
            If cmb_produto_final.Text <> "" Then
                If txt_familia_inicial.Text <> "" Then
                    If txt_familia_final.Text <> "" Then
                        If opt_estoque_maximo.Checked = True Then
                            frm_rel_estoque_maximo_mostra.MdiParent = frm_menu
                            frm_rel_estoque_maximo_mostra.Show()
                        ElseIf opt_estoque_minimo.Checked = True Then
                            frm_rel_estoque_minimo_mostra.MdiParent = frm_menu
                            frm_rel_estoque_minimo_mostra.Show()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pads to six digits, e.g. "12" becomes "000012", so typed codes compare as text on the same
    ''' width as the "000000"–"999999" defaults. Longer text stays as it is.
    ''' </summary>
    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            txt_familia_inicial.Text = (txt_familia_inicial.Text.PadLeft(6, "0"))
        End If
    End Sub

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            txt_familia_final.Text = (txt_familia_final.Text.PadLeft(6, "0"))
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vOnde_Vou = "frm_rel_estoque_minimo_maximo.txt_familia_inicial"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()
    End Sub

    ''' <summary>
    ''' Both buttons open the family search, each naming in vOnde_Vou the box the pick goes to.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        vOnde_Vou = "frm_rel_estoque_minimo_maximo.txt_familia_final"
        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()
    End Sub

    ''' <summary>
    ''' An empty family bound means all families. The defaults are written into the boxes
    ''' themselves, so they stay visible until cleared.
    ''' </summary>
    Private Sub Faixa_De_Familias_Padrao()
        If txt_familia_inicial.Text = "" Then
            txt_familia_inicial.Text = "000000"
        End If
        If txt_familia_final.Text = "" Then
            txt_familia_final.Text = "999999"
        End If
    End Sub

    ''' <summary>
    ''' Runs the same weekly accumulation as Rotina_Gerar_Relatorio, then fills this form's grid
    ''' from produto with the same filters instead of opening a display form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        sql = "update produto set semana_1 = '0',semana_2 = '0',semana_3 = '0', semana_4 = '0'"
        Conexao.Execute(sql)

        Faixa_De_Familias_Padrao()

        Dim data_inicio, data_fim As Date
        data_inicio = Format(Now.AddDays(-28), "dd/MM/yyyy")
        data_fim = Format(Now, "dd/MM/yyyy")

        Dim intervalo As Integer
        Dim data_pedido As Date

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open(Criar_Comando("Select * from comanda_b where descricao_produto >= ? and descricao_produto <= ? and id_familia >= ? and id_familia <= ? and data_emissao >= '" & Format(data_inicio, "yyyy/MM/dd") & "'", cmb_produto_inicial.Text, cmb_produto_final.Text, txt_familia_inicial.Text, txt_familia_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False

                data_pedido = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")

                intervalo = DateDiff(DateInterval.Day, data_pedido, data_fim).ToString()

                If intervalo >= 0 And intervalo <= 7 Then
                    sql = "update produto set semana_1 = semana_1 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 8 And intervalo <= 14 Then
                    sql = "update produto set semana_2 = semana_2 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 15 And intervalo <= 21 Then
                    sql = "update produto set semana_3 = semana_3 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                ElseIf intervalo >= 22 And intervalo <= 28 Then
                    sql = "update produto set semana_4 = semana_4 + '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & TB.Fields("id_produto").Value & "'"
                End If

                Conexao.Execute(sql)

                TB.MoveNext()
            Loop

        End If

        ' The comanda_b recordset is closed so TB can be reused for the product query.
        TB.Close()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open(Criar_Comando("Select * from produto where descricao >= ? and descricao <= ? and id_familia >= ? and id_familia <= ?", cmb_produto_inicial.Text, cmb_produto_final.Text, txt_familia_inicial.Text, txt_familia_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Clears rows from any earlier run so only the current result remains.
        dbg_pesquisa.Rows.Clear()

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False

                Dim row As New DataGridViewRow()

                row.CreateCells(dbg_pesquisa)

                ' Cell positions must match the grid's column order, which Load styles up to index
                ' 13.
                row.Cells(0).Value = TB.Fields("id_produto").Value
                row.Cells(1).Value = TB.Fields("descricao").Value
                row.Cells(2).Value = TB.Fields("um").Value
                row.Cells(3).Value = TB.Fields("quantidade_estoque").Value
                row.Cells(4).Value = TB.Fields("estoque_minimo").Value
                ' Margin above the minimum, e.g. stock 12 and minimum 5 gives 7; it is negative
                ' when stock is below the minimum.
                row.Cells(5).Value = TB.Fields("quantidade_estoque").Value - TB.Fields("estoque_minimo").Value

                ' Image 1 marks stock at or below the minimum (equality counts); image 0 marks
                ' everything else.
                If TB.Fields("quantidade_estoque").Value <= TB.Fields("estoque_minimo").Value Then
                    row.Cells(6).Value = ImageList1.Images(1)
                Else
                    row.Cells(6).Value = ImageList1.Images(0)
                End If
                row.Cells(7).Value = TB.Fields("estoque_maximo").Value
                ' Room left before the maximum, e.g. maximum 50 and stock 12 gives 38.
                row.Cells(8).Value = TB.Fields("estoque_maximo").Value - TB.Fields("quantidade_estoque").Value

                ' Image 1 marks stock at or above the maximum, mirroring the minimum check.
                If TB.Fields("quantidade_estoque").Value >= TB.Fields("estoque_maximo").Value Then
                    row.Cells(9).Value = ImageList1.Images(1)
                Else
                    row.Cells(9).Value = ImageList1.Images(0)
                End If
                dbg_pesquisa.Rows.Add(row)
                ' The weekly cells come from produto, so they show the totals accumulated just
                ' above by this same run.
                row.Cells(10).Value = TB.Fields("semana_1").Value
                row.Cells(11).Value = TB.Fields("semana_2").Value
                row.Cells(12).Value = TB.Fields("semana_3").Value
                row.Cells(13).Value = TB.Fields("semana_4").Value

                TB.MoveNext()
            Loop

        Else
            ' Shown when no product falls in the filter; focus goes back to the start of the
            ' product range.
            MsgBox("Não encontrado resultado para o critérios selecionado.", vbInformation, "Aviso.")
            cmb_produto_inicial.Focus()
        End If

    End Sub
End Class
