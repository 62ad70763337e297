''' <summary>
''' Lets the cashier pick a product by name and passes its code back to the cashier form. Each
''' change to the search text clears the grid and refills it with a prefix query on the description.
''' Enter or a double-click takes the id in column 0 of the current row, closes the dialog and then
''' runs the cashier's lookup. Escape or the exit button closes without choosing.
''' </summary>
Public Class frm_cad_caixa_produto_escolha

    ' Opened by the search button of the cashier's entry panel: the chosen active product is put in
    ' frm_cad_caixa.txt_id_produto and looked up there as if its code had been typed.

    Private Sub frm_cad_caixa_produto_escolha_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            Call Escolher_Produto()
        End If

    End Sub

    Private Sub frm_cad_caixa_produto_escolha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Custom header colours only take effect once visual styles are turned off for the
        ' headers.
        dbg_produto.EnableHeadersVisualStyles = False
        dbg_produto.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_produto.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        txt_pesquisa_produto.Text = ""
        ' With empty text the filter is just "%", so the grid opens listing every active product.
        Call Carregar_Produtos()
        txt_pesquisa_produto.Focus()

    End Sub

    ''' <summary>
    ''' Active products whose description starts with the typed text, in description order.
    ''' </summary>
    Private Sub Carregar_Produtos()

        dbg_produto.Rows.Clear()

        Dim TBEscolha As New ADODB.Recordset
        TBEscolha.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from produto where descricao like ? and produto_ativo = 'Sim' order by descricao"
        ' Prefix match only: typing "Ca" gives "Ca%", which finds "Café" but not "Bacalhau". A
        ' typed % or _ also acts as a LIKE wildcard.
        Dim vFiltro As String = txt_pesquisa_produto.Text & "%"
        ' The parameter size follows the filter's length, so long search text is not cut off.
        cmd.Parameters.Append(cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, vFiltro.Length + 1, vFiltro))
        TBEscolha.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBEscolha.RecordCount > 0 Then
            TBEscolha.MoveFirst()
            Do While Not TBEscolha.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(dbg_produto)
                linha.Cells(0).Value = TBEscolha.Fields("id_produto").Value
                linha.Cells(1).Value = TBEscolha.Fields("descricao").Value
                ' The price gets two decimals with the culture's separator, so 5 shows as "5,00"
                ' under a comma-decimal culture.
                linha.Cells(2).Value = Format(TBEscolha.Fields("valor_venda").Value, "##0.00")
                dbg_produto.Rows.Add(linha)
                TBEscolha.MoveNext()
            Loop
        End If

    End Sub

    Private Sub Escolher_Produto()

        ' When nothing matches there is no current row, so Enter or a double-click does nothing
        ' and the dialog stays open.
        If dbg_produto.CurrentRow Is Nothing Then Exit Sub

        ' Column 0 holds id_produto, as filled by Carregar_Produtos.
        frm_cad_caixa.txt_id_produto.Text = CStr(dbg_produto.Item(0, dbg_produto.CurrentRow.Index).Value)
        Me.Close()
        ' The cashier's own lookup fills name, price and the product's settings, as when the code is
        ' typed and the field is left.
        frm_cad_caixa.Consultar_Produto_Geral()

    End Sub

    Private Sub txt_pesquisa_produto_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa_produto.TextChanged

        ' The list is queried again on every keystroke, so each character typed narrows it.
        Call Carregar_Produtos()

    End Sub

    Private Sub dbg_produto_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellDoubleClick

        Call Escolher_Produto()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
