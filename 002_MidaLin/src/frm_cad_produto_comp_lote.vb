''' <summary>
''' Builds a product's composition from the products of one family and saves it to
''' composicao_produto for the product open in frm_cad_produto. Picking a family puts its id into
''' txt_id_familia. Leaving the combo then fills the grid with that family's products, each starting
''' at zero quantity. Entering any grid cell recomputes every line total and the overall total,
''' which is also copied to the parent form's label. Saving replaces all stored composition rows of
''' the parent product with the lines whose total is above zero, and every query reuses the TB
''' recordset and the Conexao connection, opening and closing TB within one routine.
''' </summary>
Public Class frm_cad_produto_comp_lote

#Region " Botões/Menus "

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

#End Region

#Region " Ao Carregar "

    Private Sub frm_cad_produto_comp_lote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Combo Família
        Carregar_Familia()
    End Sub

    ''' <summary>
    ''' Fills the family combo with every description in alphabetical order; the combo holds names
    ''' only, and the id is later found again by matching the text.
    ''' </summary>
    Private Sub Carregar_Familia()
        cmb_familia.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is available because the cursor is client-side; with zero rows the loop is
        ' skipped and the combo stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_familia.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

#End Region

#Region " Teclas de Atalho "

    Private Sub frm_cad_produto_comp_lote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so the user moves between fields with Enter; marking the key
        ' handled stops it reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_produto_comp_lote_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F2 saves but keeps the form open, unlike the Salvar button, which also reloads the
        ' parent grid and closes the form.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

#End Region

#Region " Rotina de Salvar/Atualizar/Limpar "

    Private Sub cmb_familia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia.SelectedIndexChanged
        ' Finds the family by its exact description and stores its id; if no row matches,
        ' txt_id_familia keeps its previous value.
        If cmb_familia.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from familia where descricao_familia = '" & Texto_Sql(cmb_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_familia.Text = TB.Fields("id_familia").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears the family and the grid only; lbl_total keeps its value until the next recalculation.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_familia.Text = ""
        cmb_familia.Text = ""
        dbg_produto_composicao.Rows.Clear()
    End Sub

#End Region

    ''' <summary>
    ''' Prepares text for a quoted SQL literal by doubling backslashes and single quotes, so O'Neil
    ''' becomes O''Neil; Nothing and DBNull become an empty string.
    ''' </summary>
    Private Function Texto_Sql(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(Replace(CStr(Valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns 0 for Nothing, DBNull or text that does not parse, because TryParse leaves Resultado
    ''' at 0 when it fails.
    ''' </summary>
    Private Function Valor_Numerico(ByVal Valor As Object) As Double
        Dim Resultado As Double
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return 0
        Double.TryParse(CStr(Valor), Resultado)
        Return Resultado
    End Function

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
        frm_cad_produto.Carregar_Grid()
        Me.Close()
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell still being typed in. The direct call to the CellEnter handler then
    ''' recomputes column 5, so the saved totals match the quantities on screen.
    ''' </summary>
    Private Sub Rotina_Salvar()
        dbg_produto_composicao.EndEdit()
        dbg_produto_composicao_CellEnter(dbg_produto_composicao, Nothing)
        ' Every existing composition row of the parent product is deleted first, so a save fully
        ' replaces the stored composition instead of merging with it.
        sql = "delete from composicao_produto where id_produto = '" & Texto_Sql(frm_cad_produto.txt_id_codigo.Text) & "'"
        Conexao.Execute(sql)
        Dim Qui As Integer
        For Qui = 0 To dbg_produto_composicao.RowCount - 1
            ' Only lines with a positive total are stored, so a product left at quantity zero is
            ' dropped. Decimal commas are turned into dots before quantity, unit price and total
            ' are inserted.
            If CDbl(dbg_produto_composicao.Rows(Qui).Cells(5).Value) > 0 Then
                sql = "insert into composicao_produto (id_produto,id_produto_comp,quantidade,valor_unitario,valor_total, descricao) values ('" & Texto_Sql(frm_cad_produto.txt_id_codigo.Text) & "', '" & Texto_Sql(dbg_produto_composicao.Rows(Qui).Cells(1).Value) & "', " & "'" & Texto_Sql(Replace(dbg_produto_composicao.Rows(Qui).Cells(3).Value, ",", ".")) & "', '" & Texto_Sql(Replace(dbg_produto_composicao.Rows(Qui).Cells(4).Value, ",", ".")) & "', " & "'" & Texto_Sql(Replace(dbg_produto_composicao.Rows(Qui).Cells(5).Value, ",", ".")) & "','" & Texto_Sql(dbg_produto_composicao.Rows(Qui).Cells(2).Value) & "')"
                Conexao.Execute(sql)
            End If
        Next
        MsgBox("Composição efetuada.", vbInformation, "Informação")
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Reloads the grid from the family id set in SelectedIndexChanged and discards any quantities
    ''' already typed. Columns are 0 parent product id, 1 component id, 2 description, 3 quantity, 4
    ''' unit price and 5 line total.
    ''' </summary>
    Private Sub cmb_familia_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia.LostFocus
        If cmb_familia.Text <> "" Then
            dbg_produto_composicao.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_familia = '" & Texto_Sql(txt_id_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While TB.EOF = False
                    Dim NovaLinha As New DataGridViewRow
                    NovaLinha.CreateCells(dbg_produto_composicao)
                    NovaLinha.Cells(0).Value = frm_cad_produto.txt_id_codigo.Text
                    NovaLinha.Cells(1).Value = TB.Fields("id_produto").Value
                    NovaLinha.Cells(2).Value = TB.Fields("descricao").Value
                    NovaLinha.Cells(3).Value = "0,00"
                    NovaLinha.Cells(4).Value = Format(TB.Fields("valor_venda").Value, "#0.00")
                    NovaLinha.Cells(5).Value = "0,00"
                    dbg_produto_composicao.Rows.Add(NovaLinha)
                    TB.MoveNext()
                End While
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Ignores e and recalculates every row, so it can also be called with Nothing. For example,
    ''' quantity 2 and unit price 3.5 give a line total of 7, shown with two decimals.
    ''' </summary>
    Private Sub dbg_produto_composicao_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto_composicao.CellEnter
        Dim Qui As Integer
        For Qui = 0 To dbg_produto_composicao.RowCount - 1
            dbg_produto_composicao.Rows(Qui).Cells(5).Value = Format(Valor_Numerico(dbg_produto_composicao.Rows(Qui).Cells(3).Value) * Valor_Numerico(dbg_produto_composicao.Rows(Qui).Cells(4).Value), "#0.00")
        Next
        Calcular_Total()
    End Sub

    ''' <summary>
    ''' Sums column 5 after each recalculation and copies the result to the parent form, so that
    ''' form's composition value follows the grid.
    ''' </summary>
    Private Sub Calcular_Total()
        Dim Qui As Integer
        lbl_total.Text = "0,00"
        Dim Soma_Total As Double
        For Qui = 0 To dbg_produto_composicao.RowCount - 1
            Soma_Total += dbg_produto_composicao.Rows(Qui).Cells(5).Value
        Next
        lbl_total.Text = Format(Soma_Total, "#0.00")
        frm_cad_produto.lbl_valor_da_composição.Text = lbl_total.Text
    End Sub

    Private Sub dbg_produto_composicao_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto_composicao.CellContentClick

    End Sub
End Class
