''' <summary>
''' Lists reservations in a grid and passes a chosen one to frm_cad_reserva. Button1 loads every
''' reservas row, ordered by data_reserva, into five grid columns. Double-clicking a row takes the
''' id in column 0, queries that record again, copies its fields into frm_cad_reserva's controls,
''' and closes this form. Each handler creates its own recordset and closes it before returning, so
''' neither depends on the other's recordset state.
''' </summary>
Public Class frm_pesq_reservas
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clearing first keeps repeated clicks from appending a second copy of the whole list.
        dbg_pesquisa_bairro.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor gives a real RecordCount. A server-side dynamic cursor can report
        ' -1, which would make the If skip the loop.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from reservas order by data_reserva", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                With dbg_pesquisa_bairro
                    Dim row = New DataGridViewRow()
                    row.CreateCells(dbg_pesquisa_bairro)

                    row.Cells(0).Value = TB.Fields("id_codigo").Value
                    ' The date goes into the cell as day/month/year text, not as a date value.
                    row.Cells(1).Value = Format(TB.Fields("data_reserva").Value, "dd/MM/yyyy")
                    row.Cells(2).Value = TB.Fields("contato").Value
                    row.Cells(3).Value = TB.Fields("telefone").Value
                    row.Cells(4).Value = TB.Fields("quantidade_pessoas").Value

                    dbg_pesquisa_bairro.Rows.Add(row)
                    ' MoveNext is the only thing that advances toward EOF; without it the loop
                    ' never ends.
                    TB.MoveNext()
                End With
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub dbg_pesquisa_bairro_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_bairro.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_bairro_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_bairro.CellDoubleClick
        ' Column 0 holds the id_codigo value that Button1 wrote.
        vPesquisa = dbg_pesquisa_bairro.Item(0, dbg_pesquisa_bairro.CurrentRow.Index).Value
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' CInt turns the cell value into an integer before it is joined into the query text.
        TB.Open("Select * from reservas where id_codigo = '" & CInt(vPesquisa) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' Each field is copied into the matching control on the default instance of
            ' frm_cad_reserva.
            frm_cad_reserva.txt_codigo.Text = TB.Fields("id_codigo").Value
            frm_cad_reserva.dt_data_cadastro.Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")
            frm_cad_reserva.dt_data_reserva.Value = Format(TB.Fields("data_reserva").Value, "dd/MM/yyyy")
            frm_cad_reserva.txt_telefone.Text = TB.Fields("telefone").Value
            frm_cad_reserva.txt_contato.Text = TB.Fields("contato").Value
            frm_cad_reserva.cmb_ocasiao.Text = TB.Fields("ocasiao").Value
            frm_cad_reserva.txt_quantidade_pessoas.Text = TB.Fields("quantidade_pessoas").Value
            frm_cad_reserva.txt_local.Text = TB.Fields("local").Value
            frm_cad_reserva.txt_observacao.Text = TB.Fields("observacao").Value
        End If
        TB.Close()
        ' Runs even when no record matched, so the edit form keeps whatever it already showed.
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


End Class
