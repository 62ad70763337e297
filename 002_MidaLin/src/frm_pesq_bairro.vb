''' <summary>
''' A neighbourhood search window over the bairro table. On load it styles the grid and fills it
''' with all bairro rows ordered by name, and each edit of the search box reruns the query as a
''' name-prefix filter. Both fill routines reuse the module-level recordset TB and connection
''' Conexao, adding one grid row per record with id, name and a two-decimal fee. Double-clicking a
''' row passes its id to frm_cad_bairro and closes the window. Button1 writes the grid's fees back,
''' first to bairro and then to the cliente rows of each neighbourhood.
''' </summary>
Public Class frm_pesq_bairro

    Private Sub frm_pesq_bairro_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_bairro_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Header colours only show because EnableHeadersVisualStyles is turned off, and indexes 0
        ' to 2 expect the grid to have the id, name and fee columns in that order.
        dbg_pesquisa_bairro.RowTemplate.Height = 50
        dbg_pesquisa_bairro.EnableHeadersVisualStyles = False
        dbg_pesquisa_bairro.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_bairro.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_bairro.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_bairro.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_bairro.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pesquisa_bairro.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pesquisa_bairro.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Grid_Pesquisa()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_Grid_Pesquisa()

        ' Clearing first keeps a reload from adding the same neighbourhoods twice.
        dbg_pesquisa_bairro.Rows.Clear()

        TB = New ADODB.Recordset
        With TB

            ' A client-side cursor gives a real RecordCount; without it the count can be -1, and
            ' the load loop would be skipped.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient

            .Open("Select * from bairro order by nome_bairro", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If .RecordCount > 0 Then

                .MoveFirst()

                Do While .EOF <> True

                    With dbg_pesquisa_bairro

                        Dim row As New DataGridViewRow
                        row.CreateCells(dbg_pesquisa_bairro)
                        row.Cells(0).Value = TB.Fields("id_bairro").Value
                        row.Cells(1).Value = TB.Fields("nome_bairro").Value
                        ' With the "##0.00" pattern, 5.5 shows as 5.50 and 0 as 0.00, using the
                        ' machine's decimal separator.
                        row.Cells(2).Value = Format(TB.Fields("taxa_entrega").Value, "##0.00")
                        dbg_pesquisa_bairro.Rows.Add(row)

                    End With

                    TB.MoveNext()

                Loop

            End If


        End With

    End Sub

    Private Sub dbg_pesquisa_bairro_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_bairro.CellDoubleClick

        ' Reads column 0, the id, of the selected row into vPesquisa, which is declared outside
        ' this form, so its value remains after the form closes.
        vPesquisa = dbg_pesquisa_bairro.Item(0, dbg_pesquisa_bairro.CurrentRow.Index).Value

        frm_cad_bairro.txt_id_bairro.Text = vPesquisa
        frm_cad_bairro.txt_id_bairro.Focus()

        Me.Close()

    End Sub

    Private Sub txt_pesquisa_bairro_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa_bairro.TextChanged

        dbg_pesquisa_bairro.Rows.Clear()

        TB = New ADODB.Recordset


        With TB

            .CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' Only a trailing % is added, so typing "San" matches names that start with "San", and
            ' an empty box matches every row. Unlike the load query, there is no ORDER BY here.
            .Open("sELECT * FROM bairro where nome_bairro like '" & EscaparSql(txt_pesquisa_bairro.Text) & "%'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If .RecordCount > 0 Then

                .MoveFirst()

                Do While .EOF <> True

                    With dbg_pesquisa_bairro

                        Dim row As New DataGridViewRow
                        row.CreateCells(dbg_pesquisa_bairro)
                        row.Cells(0).Value = TB.Fields("id_bairro").Value
                        row.Cells(1).Value = TB.Fields("nome_bairro").Value
                        row.Cells(2).Value = Format(TB.Fields("taxa_entrega").Value, "##0.00")
                        dbg_pesquisa_bairro.Rows.Add(row)

                    End With

                    TB.MoveNext()

                Loop

            End If


        End With

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        For i As Integer = 0 To dbg_pesquisa_bairro.RowCount - 1
            ' The grid shows fees in the local decimal format, such as "5,50", and MySQL needs a
            ' dot, so "5,50" is sent as '5.50'. A neighbourhood whose fee cell is empty keeps its
            ' current fee, as its customers do below.
            If dbg_pesquisa_bairro.Rows(i).Cells(2).Value <> "" Then
                Conexao.Execute("update bairro set taxa_entrega = '" & EscaparSql(Replace(dbg_pesquisa_bairro.Rows(i).Cells(2).Value, ",", ".")) & "' where id_bairro = '" & EscaparSql(CStr(dbg_pesquisa_bairro.Rows(i).Cells(0).Value)) & "'")
            End If
        Next

        ' Runs after all bairro fees are saved and copies each neighbourhood's fee onto every
        ' customer stored with that id_bairro.
        For i As Integer = 0 To dbg_pesquisa_bairro.RowCount - 1
            If dbg_pesquisa_bairro.Rows(i).Cells(2).Value <> "" Then
                Conexao.Execute("update cliente set taxa_entrega = '" & EscaparSql(Replace(dbg_pesquisa_bairro.Rows(i).Cells(2).Value, ",", ".")) & "' where id_bairro = '" & EscaparSql(CStr(dbg_pesquisa_bairro.Rows(i).Cells(0).Value)) & "'")
            End If
        Next

        MsgBox("Fim de processo")

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted literal; for
    ''' example, Sant'Ana becomes Sant''Ana and a\b becomes a\\b.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub dbg_pesquisa_bairro_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_bairro.CellContentClick

    End Sub
End Class
