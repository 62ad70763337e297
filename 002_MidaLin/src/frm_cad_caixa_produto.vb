''' <summary>
''' Product lookup popup for the cash-register form. As the user types, the grid fills with active
''' products whose description starts with the search text. Picking a row by double-click or Enter,
''' or pressing Enter in the search box, writes that product's id into frm_cad_caixa.txt_id_produto
''' and closes this form. The recordsets TB and TBPESQ, the variable vPesquisa and the connection
''' Conexao are declared outside this class and shared with it, so Conexao must already be open.
''' </summary>
Public Class frm_cad_caixa_produto
    ''' <summary>
    ''' Escape closes without choosing a product; Enter takes the id from the selected grid row.
    ''' </summary>
    Private Sub frm_cad_caixa_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf (e.KeyCode = Keys.Enter) Then
            Consulta_Produto_da_Lista()
        End If
    End Sub

    ''' <summary>
    ''' Appends "%" so LIKE matches by prefix: typing "ARR" sends "ARR%", which matches "ARROZ".
    ''' When no product matches, the grid is not cleared and keeps its previous rows.
    ''' </summary>
    Sub Carregar_Produtos_Pesquisa()
        ' Definir o cursor
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from produto where descricao like ? and produto_ativo = 'Sim' order by descricao"
        Dim vFiltro As String = txt_pesquisa_produto.Text & "%"
        cmd.Parameters.Append(cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, vFiltro.Length + 1, vFiltro))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            dbg_produto.Rows.Clear()
            TB.MoveFirst()
            With TB
                Do While Not (.EOF)
                    Dim LINHA As New DataGridViewRow
                    LINHA.CreateCells(dbg_produto)
                    LINHA.Cells(0).Value = TB.Fields("id_produto").Value
                    LINHA.Cells(1).Value = TB.Fields("descricao").Value
                    ' Column 0 holds the id that Consulta_Produto_da_Lista reads back; the price
                    ' is shown with two decimals, so 5 becomes "5.00".
                    LINHA.Cells(2).Value = Format(TB.Fields("valor_venda").Value, "##0.00")
                    dbg_produto.Rows.Add(LINHA)
                    .MoveNext()
                Loop
            End With
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_pesquisa_produto.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' Uses >= instead of LIKE, so it picks the first active description that sorts at or
            ' after the text. For "ARR" that is "ARROZ", or the next name alphabetically if
            ' nothing starts with "ARR".
            cmd.CommandText = "Select * from produto where descricao >= ? and produto_ativo = 'Sim' order by descricao"
            Dim vTexto As String = txt_pesquisa_produto.Text
            cmd.Parameters.Append(cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, vTexto.Length + 1, vTexto))
            TBPESQ.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                frm_cad_caixa.txt_id_produto.Text = TBPESQ.Fields("id_produto").Value
                Me.Close()
                frm_cad_caixa.txt_id_produto.Focus()
            End If
            TBPESQ.Close()
        End If
    End Sub

    Private Sub txt_pesquisa_produto_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa_produto.TextChanged
        ' The grid reloads on every keystroke, and any error raised while reloading is ignored.
        On Error Resume Next
        Carregar_Produtos_Pesquisa()
    End Sub
    Private Sub dbg_produto_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellDoubleClick
        Consulta_Produto_da_Lista()
    End Sub
    Private Sub Consulta_Produto_da_Lista()
        If dbg_produto.CurrentRow Is Nothing Then Exit Sub
        ' Reads column 0 of the current row, which is the product id, into the shared vPesquisa.
        vPesquisa = dbg_produto.Item(0, dbg_produto.CurrentRow.Index).Value
        frm_cad_caixa.txt_id_produto.Text = vPesquisa
        frm_cad_caixa.txt_id_produto.Focus()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close
    End Sub

    Private Sub frm_cad_caixa_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_cad_caixa_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            ' Enter elsewhere on the form moves focus to the next control.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub dbg_produto_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellContentClick

    End Sub
End Class
