' Searches add-on products by the start of their description and lets the user pick one for the
' add-on registration form. The search button fills the grid with each match's id, description,
' two-decimal price, category description and paused flag. It uses the shared recordsets TB and
' TBPESQ. Double-clicking a row copies its id and category description into vPesquisa and
' vPesquisa1, calls frm_cad_adicional.Pesquisar_Adicional, then closes the form.
Imports ADODB
Public Class frm_pesq_prod_adicional

    Private Sub bt_pesquisar_familia_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_familia.Click
        ' Old results are cleared so each search replaces the grid instead of appending to it.
        dbg_pesq_produto.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' It lists the descriptions that start with the typed text. Quotes are doubled to stay
        ' inside the MySQL string literal, and backslashes doubled twice to stay literal in it and
        ' in the pattern.
        TB.Open("Select * from produto_adicional where descricao_adicional like '" & Replace(Replace(txt_pesquisa_produto.Text, "\", "\\\\"), "'", "''") & "%'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            Do While TB.EOF = False

                Dim Linha As New DataGridViewRow
                Linha.CreateCells(dbg_pesq_produto)

                ' From here on, a failing statement is skipped and the loop goes on, so a row can
                ' still be added with some cells left empty.
                On Error Resume Next

                Linha.Cells(0).Value = TB.Fields("id_adicional").Value
                Linha.Cells(1).Value = TB.Fields("descricao_adicional").Value
                ' For example, 5 shows as "5.00" and 0.5 as "0.50".
                Linha.Cells(2).Value = Format(TB.Fields("valor_adicional").Value, "#0.00")

                ' One lookup runs per row to turn id_categoria into its description. Column 3
                ' stays empty when no category matches.
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient

                TBPESQ.Open("Select * from categoria_opcao where id_categoria = '" & TB.Fields("id_categoria").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    Linha.Cells(3).Value = TBPESQ.Fields("descricao_categoria").Value
                End If
                TBPESQ.Close()
                Linha.Cells(4).Value = TB.Fields("venda_pausada").Value

                dbg_pesq_produto.Rows.Add(Linha)
                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_prod_adicional_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_pesq_produto.EnableHeadersVisualStyles = False
        ' Only the headers of the first three columns get the blue style.
        dbg_pesq_produto.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White

        dbg_pesq_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
    End Sub

    Private Sub dbg_pesq_produto_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesq_produto.CellDoubleClick

        ' Both shared variables are set before Pesquisar_Adicional is called.
        vPesquisa = dbg_pesq_produto.Item(0, dbg_pesq_produto.CurrentRow.Index).Value
        vPesquisa1 = dbg_pesq_produto.Item(3, dbg_pesq_produto.CurrentRow.Index).Value

        Call frm_cad_adicional.Pesquisar_Adicional()
        Me.Close()

    End Sub
End Class
