' Product search and price-edit form: on load it styles the grid, fills the family combo and lists
' every product, and later searches replace the grid rows. All queries go through the shared TB
' recordset and Conexao connection, rebuilding the grid with the same column layout: 0 id, 1
' description, 2 unit, 3 sale price, 4 stock, 5 family id, 6 family description, 7 output port, 8
' NCM and 9 an image from ImageList1. Price edits made in column 3 are written back by bt_salvar
' or F10. Double-clicking a row hands its id to frm_cad_produto.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.IO.Path

Public Class frm_pesq_produto
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form and F10 writes every row's price in column 3 back to the produto
    ''' table.
    ''' </summary>
    Private Sub frm_pesq_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F10 Then
            Atualizar_Preco()
        End If

    End Sub

    Private Sub frm_pesq_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With header visual styles on, WinForms ignores the header cell colors set below, so this
        ' must be turned off first.
        dbg_pesq_produto.EnableHeadersVisualStyles = False

        dbg_pesq_produto.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(5).HeaderCell.Style.ForeColor = Color.White

        dbg_pesq_produto.Columns(6).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(6).HeaderCell.Style.ForeColor = Color.White

        dbg_pesq_produto.Columns(7).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(7).HeaderCell.Style.ForeColor = Color.White

        dbg_pesq_produto.Columns(8).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(8).HeaderCell.Style.ForeColor = Color.White
        dbg_pesq_produto.Columns(9).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesq_produto.Columns(9).HeaderCell.Style.ForeColor = Color.White


        dbg_pesq_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The combo is filled before the grid; both read through TB, one after the other.
        Carregar_Familia()
        Carregar_Grid_Pesquisa()

    End Sub

    ''' <summary>
    ''' Makes a value safe to sit inside a quoted SQL literal by doubling backslashes and single
    ''' quotes, so O'Neil becomes O''Neil and a\b becomes a\\b. Convert.ToString turns Nothing into
    ''' an empty string.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        Return Replace(Replace(Convert.ToString(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Writes column 3 of each grid row as the new valor_venda, keyed by the id in column 0. With
    ''' an empty grid the loop bound is -1 and nothing runs.
    ''' </summary>
    Private Sub Atualizar_Preco()
        Dim Qtd_REG As Integer
        Dim I As Integer
        Qtd_REG = dbg_pesq_produto.RowCount - 1
        For I = 0 To Qtd_REG
            ' The comma-to-dot swap turns a displayed price such as "12,50" into "12.50" before it
            ' is quoted.
            Conexao.Execute("update produto set valor_venda = '" & Texto_Sql(Replace(CStr(dbg_pesq_produto.Rows(I).Cells(3).Value), ",", ".")) & "' where id_produto = '" & Texto_Sql(dbg_pesq_produto.Rows(I).Cells(0).Value) & "'")
        Next I
        MsgBox("Fim de processo")
    End Sub
    ''' <summary>
    ''' Adds the family descriptions in alphabetical order. It runs only from Load, so the combo is
    ''' not cleared first.
    ''' </summary>
    Private Sub Carregar_Familia()
        TB = New ADODB.Recordset
        ' A client-side cursor, so RecordCount holds the real row count.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_familia.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every product, ordered by description, then colors the stock column.
    ''' </summary>
    Private Sub Carregar_Grid_Pesquisa()
        Dim itemGer As DataGridViewRow
        dbg_pesq_produto.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                itemGer = New DataGridViewRow
                ' From here on, a failing statement such as a missing field or bad conversion is
                ' skipped, and the row is still added with whatever cells were filled. Column 6 is
                ' not filled in this method.
                On Error Resume Next
                itemGer.CreateCells(dbg_pesq_produto)

                itemGer.Cells(0).Value = TB.Fields("id_PRODUTO").Value
                itemGer.Cells(1).Value = TB.Fields("descricao").Value
                itemGer.Cells(2).Value = TB.Fields("um").Value
                ' "##0.00" always shows two decimals, so 5 becomes "5.00" and 1234.5 becomes
                ' "1234.50". The decimal mark follows the current culture.
                itemGer.Cells(3).Value = Format(TB.Fields("valor_venda").Value, "##0.00")
                itemGer.Cells(4).Value = Format(TB.Fields("quantidade_estoque").Value, "##0.00")
                itemGer.Cells(5).Value = TB.Fields("id_familia").Value
                itemGer.Cells(7).Value = TB.Fields("porta_saida").Value
                itemGer.Cells(8).Value = TB.Fields("ncm").Value

                ' Any value other than exactly "Sim", including a null, gets the second image.
                If Convert.ToString(TB.Fields("no_welriza").Value) = "Sim" Then
                    itemGer.Cells(9).Value = ImageList1.Images(0)
                Else

                    itemGer.Cells(9).Value = ImageList1.Images(1)
                End If
                dbg_pesq_produto.Rows.Add(itemGer)
                TB.MoveNext()
            Loop
            Dim I As Integer
            Dim qtdreg As Integer
            qtdreg = dbg_pesq_produto.RowCount - 1
            ' Negative stock is shown in red, and positive stock in bold green. Zero, or a value
            ' CDbl cannot read, keeps the default style.
            For I = 0 To qtdreg
                On Error Resume Next
                If CDbl(dbg_pesq_produto.Rows(I).Cells(4).Value) < 0 Then
                    dbg_pesq_produto.Rows(I).Cells(4).Style.ForeColor = Color.Red
                ElseIf CDbl(dbg_pesq_produto.Rows(I).Cells(4).Value) > 0 Then
                    dbg_pesq_produto.Rows(I).Cells(4).Style.ForeColor = Color.Green
                    dbg_pesq_produto.Rows(I).Cells(4).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Runs only for non-empty text. With an empty box, the grid keeps its current rows.
    ''' </summary>
    Private Sub txt_pesquisa_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa_produto.LostFocus
        If txt_pesquisa_produto.Text <> "" Then
            Dim itemGer As DataGridViewRow
            dbg_pesq_produto.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The >= comparison lists products from that text onward in alphabetical order, not
            ' only matches, so "PAR" shows "PARAFUSO" and also "PORCA". Stock coloring is not
            ' applied to these rows.
            TB.Open("Select * from produto where descricao >= '" & Texto_Sql(txt_pesquisa_produto.Text) & "' order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' A freshly opened recordset already sits on its first row, so no MoveFirst is
                ' needed.
                Do While Not TB.EOF
                    itemGer = New DataGridViewRow
                    itemGer.CreateCells(dbg_pesq_produto)
                    On Error Resume Next
                    itemGer.Cells(0).Value = TB.Fields("id_PRODUTO").Value
                    itemGer.Cells(1).Value = TB.Fields("descricao").Value
                    itemGer.Cells(2).Value = TB.Fields("um").Value
                    itemGer.Cells(3).Value = Format(TB.Fields("valor_venda").Value, "##0.00")
                    itemGer.Cells(4).Value = Format(TB.Fields("quantidade_estoque").Value, "##0.00")
                    itemGer.Cells(5).Value = TB.Fields("id_familia").Value
                    itemGer.Cells(6).Value = TB.Fields("descricao_familia").Value
                    itemGer.Cells(7).Value = TB.Fields("porta_saida").Value
                    itemGer.Cells(8).Value = TB.Fields("ncm").Value
                    If Convert.ToString(TB.Fields("no_welriza").Value) = "Sim" Then
                        itemGer.Cells(9).Value = ImageList1.Images(0)
                    Else
                        itemGer.Cells(9).Value = ImageList1.Images(1)
                    End If
                    dbg_pesq_produto.Rows.Add(itemGer)
                    TB.MoveNext()
                Loop
            End If
        End If
    End Sub

    Private Sub dbg_pesq_produto_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesq_produto.CellDoubleClick
        ' Reads the id from the current row's column 0, stores it in vPesquisa and puts it in the
        ' product form's id box. That box then gets focus before this form closes.
        vPesquisa = dbg_pesq_produto(0, dbg_pesq_produto.CurrentRow.Index).Value
        frm_cad_produto.txt_id_codigo.Text = vPesquisa
        frm_cad_produto.txt_id_codigo.Focus()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Like Atualizar_Preco, but it skips rows whose id is not greater than 0.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Dim I As Integer
        For I = 0 To dbg_pesq_produto.RowCount - 1
            vPesquisa = dbg_pesq_produto.Rows.Item(I).Cells(0).Value
            If vPesquisa > 0 Then

                ' CDbl then CStr rewrites the cell as a plain number before the comma swap, so
                ' "12,50" under a comma culture becomes "12,5" and then "12.5".
                sql = "update produto set valor_venda = '" & Texto_Sql(Replace(CStr(CDbl(dbg_pesq_produto.Rows.Item(I).Cells(3).Value)), ",", ".")) & "' where id_produto = '" & Texto_Sql(vPesquisa) & "'"
                Conexao.Execute(sql)
            End If
        Next
        MsgBox("Termino de processo. Coeficientes gravados.")
    End Sub

    Private Sub cmb_familia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_familia.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Looks up the family by its exact description and puts its id in txt_familia. If no row
    ''' matches, txt_familia is cleared.
    ''' </summary>
    Private Sub cmb_familia_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia.LostFocus
        If cmb_familia.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from familia where descricao_familia = '" & Texto_Sql(cmb_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_familia.Text = TB.Fields("id_familia").Value
            Else
                txt_familia.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks the combo text but filters on txt_familia, so it depends on cmb_familia_LostFocus
    ''' having set the id. If no family matched, the query compares id_familia with an empty string.
    ''' The results are not ordered.
    ''' </summary>
    Private Sub bt_pesquisar_familia_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_familia.Click
        Dim itemGer As DataGridViewRow
        If cmb_familia.Text <> "" Then
            dbg_pesq_produto.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_familia = '" & Texto_Sql(txt_familia.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Do While Not TB.EOF
                    itemGer = New DataGridViewRow
                    itemGer.CreateCells(dbg_pesq_produto)
                    ' As in Carregar_Grid_Pesquisa, a failing statement is skipped and the partly
                    ' filled row is still added.
                    On Error Resume Next
                    itemGer.Cells(0).Value = TB.Fields("id_PRODUTO").Value
                    itemGer.Cells(1).Value = TB.Fields("descricao").Value
                    itemGer.Cells(2).Value = TB.Fields("um").Value
                    itemGer.Cells(3).Value = Format(TB.Fields("valor_venda").Value, "##0.00")
                    itemGer.Cells(4).Value = Format(TB.Fields("quantidade_estoque").Value, "##0.00")
                    itemGer.Cells(5).Value = TB.Fields("id_familia").Value
                    itemGer.Cells(6).Value = TB.Fields("descricao_familia").Value
                    itemGer.Cells(7).Value = TB.Fields("porta_saida").Value
                    itemGer.Cells(8).Value = TB.Fields("ncm").Value
                    If Convert.ToString(TB.Fields("no_welriza").Value) = "Sim" Then
                        itemGer.Cells(9).Value = ImageList1.Images(0)
                    Else
                        itemGer.Cells(9).Value = ImageList1.Images(1)
                    End If
                    dbg_pesq_produto.Rows.Add(itemGer)
                    TB.MoveNext()
                Loop
            End If

        End If
    End Sub
End Class
