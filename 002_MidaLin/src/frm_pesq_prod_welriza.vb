''' <summary>
''' Searches products of the current company whose names start with the typed text and lists them in
''' a five-column grid with the id, name, two prices and a paused-sale value. The search runs on the
''' shared ConexaoK connection and reuses the shared TB recordset, closing it afterwards. Load only
''' colours the grid headers, and both buttons just close the form.
''' </summary>
Public Class frm_pesq_prod_welriza
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Like bt_sair, this only closes the form and writes nothing.
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_familia_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_familia.Click
        Dim itens As New DataGridViewRow
        ' Clearing first makes each search replace the earlier results instead of appending to
        ' them.
        dbg_pesq_produto.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount; a server-side cursor can report -1, which
        ' would skip the loop.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        ' This matches the names that start with the typed text. The placeholders are bound by
        ' position, in the order the parameters are appended.
        cmd.CommandText = "Select * from produto where id_restaurante = ? and nome_produto like ?"
        ' The size is at least 1 so an empty code still gets a positive parameter size; the search
        ' text's size counts the wildcard. An empty search then lists every named product.
        cmd.Parameters.Append(cmd.CreateParameter("id_restaurante", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vCodigoEmpresa)), vCodigoEmpresa))
        cmd.Parameters.Append(cmd.CreateParameter("nome_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_pesquisa_produto.Text) + 1, txt_pesquisa_produto.Text & "%"))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no match the grid stays empty, and the recordset is still closed below.
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                itens = New DataGridViewRow
                itens.CreateCells(Me.dbg_pesq_produto)
                ' With this in force, a failing field read leaves its cell blank and the row is
                ' still added.
                On Error Resume Next

                itens.Cells(0).Value = TB.Fields!id_PRODUTO.Value
                itens.Cells(1).Value = TB.Fields!nome_produto.Value
                ' Prices get two decimals, so 5 shows as 5.00, with the separator set by the
                ' current culture.
                itens.Cells(2).Value = Format(TB.Fields!valor_produto.Value, "#0.00")
                itens.Cells(3).Value = Format(TB.Fields!valor_produto_link.Value, "#0.00")
                itens.Cells(4).Value = TB.Fields!venda_pausada_produto.Value
                Me.dbg_pesq_produto.Rows.Add(itens)

                TB.MoveNext()
            Loop

        End If
        ' Closing frees the shared TB so the next search can open it again.
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_prod_welriza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without turning off visual styles the header colours below would be ignored.
        dbg_pesq_produto.EnableHeadersVisualStyles = False

        dbg_pesq_produto.Columns.Item(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns.Item(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns.Item(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns.Item(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns.Item(4).HeaderCell.Style.ForeColor = Color.White

    End Sub
End Class
