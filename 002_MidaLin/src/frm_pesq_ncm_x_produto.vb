Imports ADODB

''' <summary>
''' TB, Conexao and vPesquisa are not declared in this class. Each grid load assigns a new recordset
''' to TB and drops whatever TB held before.
''' </summary>
Public Class frm_pesq_ncm_x_produto

    ' Checks the products' NCM against tbl_ncm: lists the products whose NCM is empty or not
    ' registered. A double click opens the product in the product form to correct it.

    Private Sub frm_pesq_ncm_x_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Escape does the same as bt_sair: it closes the search without choosing a product.
        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

    Private Sub frm_pesq_ncm_x_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The header colours only show when visual styles are off. Columns 0 to 2 receive the id,
        ' description and NCM values set in Carregar_Grid_Pesquisa.
        Me.dbg_pesq_produto.EnableHeadersVisualStyles = False
        Me.dbg_pesq_produto.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_produto.Columns(0).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesq_produto.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_produto.Columns(1).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        Me.dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        Me.dbg_pesq_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' The grid is filled once, when the form opens, so the list shows the products as they
        ' were at that moment.
        Carregar_Grid_Pesquisa()

    End Sub

    Private Sub Carregar_Grid_Pesquisa()

        ' Clearing first means a reload does not add the same products a second time.
        dbg_pesq_produto.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor is needed for RecordCount below to return the real number of rows,
        ' not -1.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' NOT EXISTS keeps each product whose ncm matches no row of tbl_ncm. A null ncm equals
        ' nothing, so it is always listed. Ordering by descricao makes the grid alphabetical.
        TB.Open("Select * from produto p where not exists (select 1 from tbl_ncm n where n.ncm = p.ncm) order by p.descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' With no rows, the loop is skipped and the label reports 0.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Do While Not TB.EOF

                Dim upLinha As New DataGridViewRow

                ' From here to the end of the procedure, a runtime error moves on to the next
                ' statement instead of stopping the load.
                On Error Resume Next

                upLinha.CreateCells(dbg_pesq_produto)
                ' Column 0 must hold id_produto, because the double-click handler reads the id
                ' back from this column.
                upLinha.Cells(0).Value = TB.Fields("id_produto").Value
                upLinha.Cells(1).Value = TB.Fields("descricao").Value
                upLinha.Cells(2).Value = TB.Fields("ncm").Value
                dbg_pesq_produto.Rows.Add(upLinha)

                TB.MoveNext()
            Loop

        End If

        ' Rows.Count is the number of products added by the loop above.
        lbl_total.Text = dbg_pesq_produto.Rows.Count & " produto(s) com NCM em branco ou não cadastrado."

    End Sub

    Private Sub dbg_pesq_produto_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesq_produto.CellDoubleClick

        ' The id comes from column 0 of the current row. It is passed in vPesquisa and in
        ' frm_cad_produto's code box, and then this form closes.
        vPesquisa = CStr(dbg_pesq_produto.Item(0, dbg_pesq_produto.CurrentRow.Index).Value)
        frm_cad_produto.txt_id_codigo.Text = vPesquisa
        frm_cad_produto.txt_id_codigo.Focus()
        Me.Close()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

End Class
