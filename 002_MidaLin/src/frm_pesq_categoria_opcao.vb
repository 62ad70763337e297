''' <summary>
''' Lists the rows of the categoria_opcao table in a grid so the user can pick one. Load styles the
''' grid and then fills it. Clicking a cell's content sends that row's id to the id field of
''' frm_cad_categoria_opcao and closes this form. Escape and the exit button close the form without
''' passing anything back. The TB recordset, the Conexao connection and vPesquisa are declared
''' outside this class.
''' </summary>
Public Class frm_pesq_categoria_opcao
    Private Sub frm_pesq_categoria_opcao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa_categoria.EnableHeadersVisualStyles = False
        dbg_pesquisa_categoria.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_categoria.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_categoria.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_categoria.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_categoria.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Grid_Pesquisa()
    End Sub
    Private Sub Carregar_Grid_Pesquisa()
        ' Rows are cleared first, so loading again does not duplicate entries.
        dbg_pesquisa_categoria.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the actual row count tested below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from categoria_opcao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                Dim NewRow As New DataGridViewRow()
                NewRow.CreateCells(dbg_pesquisa_categoria)
                NewRow.Cells(0).Value = TB.Fields("id_categoria").Value
                NewRow.Cells(1).Value = TB.Fields("descricao_categoria").Value
                dbg_pesquisa_categoria.Rows.Add(NewRow)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub frm_pesq_categoria_opcao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_categoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_categoria.CellContentClick
        ' Column 0 holds id_categoria. vPesquisa keeps that id after the form closes.
        vPesquisa = dbg_pesquisa_categoria(0, dbg_pesquisa_categoria.CurrentRow.Index).Value
        frm_cad_categoria_opcao.txt_id_categoria.Text = vPesquisa
        frm_cad_categoria_opcao.txt_id_categoria.Focus()
        Me.Close()

    End Sub
End Class
