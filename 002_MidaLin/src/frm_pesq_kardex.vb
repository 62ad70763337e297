' Shows stock movement records from the kardex table for a date range, filtered by movement type
' and optionally by one product, in the dbg_kardex grid. On load, the form styles the grid and
' fills the product combo with every product description. When the combo loses focus, its
' description is turned into a product id in txt_id_produto, and the query reads that id instead
' of the combo text. The search button or F4 runs Consultar_Kardex, which rebuilds the grid, adds
' up entry and exit quantities into two labels and colours each row by movement type.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports WELDERIO

Public Class frm_pesq_kardex

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_kardex_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            ' When the combo still has focus, its LostFocus has not fired yet, so the handler is
            ' called here first; otherwise the query would use the id from the previous
            ' description.
            If cmb_descricao_produto.Focused Then cmb_descricao_produto_LostFocus(cmb_descricao_produto, EventArgs.Empty)
            Consultar_Kardex()
        End If
    End Sub

    Private Sub frm_pesq_kardex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Header BackColor and ForeColor only take effect once visual styles for headers are
        ' turned off.
        dbg_kardex.EnableHeadersVisualStyles = False

        With dbg_kardex.Columns(0)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(1)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(2)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(2)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(3)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(4)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(5)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(6)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(7)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With

        With dbg_kardex.Columns(8)
            .HeaderCell.Style.BackColor = Color.SteelBlue
            .HeaderCell.Style.ForeColor = Color.White
        End With
        ' This gives the alternating background; Consultar_Kardex later sets the text colour of
        ' each row separately.
        dbg_kardex.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Produtos()
    End Sub

    Private Sub Carregar_Produtos()
        ' The TB recordset is created again by each query method here. The client cursor makes
        ' RecordCount reliable, which the count checks depend on.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                ' Only descriptions are stored in the combo. The matching id is fetched again by
                ' description on LostFocus, so two products with the same description resolve to
                ' whichever row the lookup returns first.
                cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            End While
        End If
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a quoted SQL literal, for
    ''' example O'Brien becomes O''Brien.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub cmb_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where descricao = '" & Texto_Sql(cmb_descricao_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' If several rows match, the first one's id is used.
            txt_id_produto.Text = TB.Fields("id_produto").Value
        Else
            txt_id_produto.Text = ""
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Consultar_Kardex()
    End Sub

    Private Sub Consultar_Kardex()
        Dim c As Integer
        Dim Linha As DataGridViewRow

        ' "Tipo de Movimento" is the combo's prompt text, so it counts as no choice and leads to
        ' the message below.
        If cmb_status.Text <> "Tipo de Movimento" Then
            ' The grid and both totals are reset before each search, so running the query again
            ' does not add to the earlier results.
            dbg_kardex.Rows.Clear()
            Me.lbl_valor_entrada.Text = "0,00"
            Me.lbl_valor_saida.Text = "0,00"

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            If cmb_status.Text = "Acerto" Then
                ' "Acerto" ignores the product and the entry/exit filter and selects only records
                ' whose id_cliente marks a manual exit or entry launch.
                TB.Open("Select * from kardex where data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and (id_cliente = 'LCTO.SAIDA' OR id_cliente = 'LCTO.ENTRADA')", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                ' The product filter uses txt_id_produto, which is filled when the combo loses
                ' focus. If the description matches no product, the box is cleared.
                If cmb_descricao_produto.Text <> "" Then
                    If cmb_status.Text = "Todos" Then
                        TB.Open("Select * from kardex where id_produto = '" & Texto_Sql(txt_id_produto.Text) & "' and data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ElseIf cmb_status.Text = "Entrada" Then
                        TB.Open("Select * from kardex where id_produto = '" & Texto_Sql(txt_id_produto.Text) & "' and data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'E'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ElseIf cmb_status.Text = "Saida" Then
                        TB.Open("Select * from kardex where id_produto = '" & Texto_Sql(txt_id_produto.Text) & "' and data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'S'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Else
                    If cmb_status.Text = "Todos" Then
                        ' Only the queries without a product filter sort by product description;
                        ' the single-product queries keep the database's order.
                        TB.Open("Select * from kardex where data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ElseIf cmb_status.Text = "Entrada" Then
                        TB.Open("Select * from kardex where data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'E' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ElseIf cmb_status.Text = "Saida" Then
                        TB.Open("Select * from kardex where data >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "' and tipo_movimento = 'S' order by descricao_produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                End If
            End If

            ' The state check covers a cmb_status text outside the listed options, because then no
            ' Open ran and TB was never opened.
            If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    ' From here on, a statement that raises an error is skipped and the loop
                    ' carries on with the next statement.
                    On Error Resume Next
                    Linha = New DataGridViewRow
                    ' CreateCells builds one cell per grid column, and indices 0 to 10 below fill
                    ' them in this column order.
                    Linha.CreateCells(Me.dbg_kardex)
                    Linha.Cells(0).Value = Format(TB.Fields("data").Value, "dd/MM/yyyy")
                    Linha.Cells(1).Value = TB.Fields("descricao_produto").Value
                    Linha.Cells(2).Value = Format(TB.Fields("estoque_anterior").Value, "#0.00")
                    Linha.Cells(3).Value = Format(TB.Fields("quantidade").Value, "#0.00")
                    Linha.Cells(4).Value = Format(TB.Fields("estoque_atual").Value, "#0.00")
                    Linha.Cells(5).Value = Format(TB.Fields("valor_unitario").Value, "#0.00")
                    Linha.Cells(6).Value = TB.Fields("tipo_movimento").Value
                    Linha.Cells(7).Value = TB.Fields("nome_fornecedor").Value
                    Linha.Cells(8).Value = TB.Fields("id_cliente").Value
                    Linha.Cells(9).Value = TB.Fields("observacao").Value
                    Linha.Cells(10).Value = TB.Fields("motivo_saida_estoque").Value
                    dbg_kardex.Rows.Add(Linha)

                    ' Both "S" and "C" count toward the exit total. Each total is parsed back from
                    ' its label, added to and reformatted; for example, exits of 2 and 3.5 give
                    ' 5.5, shown with two decimals.
                    If TB.Fields("tipo_movimento").Value = "S" Or TB.Fields("tipo_movimento").Value = "C" Then
                        lbl_valor_saida.Text = Format(CDbl(lbl_valor_saida.Text) + TB.Fields("quantidade").Value, "#0.00")
                    ElseIf TB.Fields("tipo_movimento").Value = "E" Then
                        lbl_valor_entrada.Text = Format(CDbl(lbl_valor_entrada.Text) + TB.Fields("quantidade").Value, "#0.00")
                    End If
                    TB.MoveNext()
                Loop
            End If

            ' A second pass over the finished grid reads the movement type back from column 6:
            ' exits ("S" or "C") get green text and entries get blue, while other types keep the
            ' default colour.
            For c = 0 To dbg_kardex.RowCount - 1
                On Error Resume Next
                If dbg_kardex.Rows(c).Cells(6).Value = "S" Or dbg_kardex.Rows(c).Cells(6).Value = "C" Then
                    dbg_kardex.Rows(c).DefaultCellStyle.ForeColor = Color.Green
                ElseIf dbg_kardex.Rows(c).Cells(6).Value = "E" Then
                    dbg_kardex.Rows(c).DefaultCellStyle.ForeColor = Color.Blue
                End If
            Next
        Else
            MsgBox("Escolha um tipo de movimento", MsgBoxStyle.Information, "Informação.")
            ' Focus returns to the type combo so the user can pick a movement type right away.
            cmb_status.Focus()
        End If
    End Sub
End Class
