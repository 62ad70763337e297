''' <summary>
''' Lists today's unpaid rows from the comanda_b table in a grid. Load colours the six column
''' headers and then calls Carregar, which rebuilds the grid from a fresh query each time it runs.
''' Carregar overwrites the TB variable with a new Recordset. Pressing Escape closes the form.
''' </summary>
Public Class frm_pesq_produtos_lancados
    Private Sub frm_pesq_produtos_lancados_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_produtos_lancados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Custom header colours only take effect once header visual styles are turned off.
        dbg_pesquisa.EnableHeadersVisualStyles = False
        ' Column indexes 0 to 5 match the cells filled in Carregar, so the grid needs at least six
        ' columns.
        dbg_pesquisa.Columns.Item(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns.Item(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns.Item(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns.Item(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(3).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns.Item(4).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(4).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.Columns.Item(5).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa.Columns.Item(5).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar()

    End Sub

    Private Sub Carregar()
        ' Clearing first lets Carregar run again without duplicating rows.
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Rows match only when data_emissao equals today's date as a yyyy-MM-dd string and pago is
        ' 'Nao'.
        TB.Open("Select * from comanda_b where data_emissao = '" & Format(Now, "yyyy-MM-dd") & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While Not TB.EOF

                Dim Row1 As DataGridViewRow = New DataGridViewRow()

                ' From here on, a failing field read or cell assignment is skipped and the loop
                ' carries on.
                On Error Resume Next

                Row1.CreateCells(dbg_pesquisa)

                Row1.Cells(0).Value = TB.Fields("id_referencia").Value
                Row1.Cells(1).Value = TB.Fields("quantidade").Value
                Row1.Cells(2).Value = TB.Fields("id_produto").Value
                Row1.Cells(3).Value = TB.Fields("descricao_produto").Value
                Row1.Cells(4).Value = TB.Fields("impresso").Value
                Row1.Cells(5).Value = TB.Fields("id_usuario").Value

                dbg_pesquisa.Rows.Add(Row1)

                TB.MoveNext()

            Loop
        End If

        ' The recordset is open whether or not any rows matched, so it is closed in both cases.
        TB.Close()
    End Sub

End Class
