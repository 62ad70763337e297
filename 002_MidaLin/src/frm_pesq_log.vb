''' <summary>
''' Lists one user's log entries for a chosen day in the grid. The search runs from the search
''' button or F4: it queries the log table by user code through a parameterized ADODB command on
''' Conexao, then keeps only rows whose date text begins like the date picker's text. Escape or the
''' exit button closes the form, and Load only styles the grid.
''' </summary>
Public Class frm_pesq_log

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click

        Call Pesquisa_Log()

    End Sub

    Private Sub Pesquisa_Log()

        ' Clearing first makes each search replace the grid, so a blank user code leaves it empty.
        dbg_log.Rows.Clear()

        If txt_codigo_usuario.Text <> "" Then

            'CODIGO

            Dim lo As DataGridViewRow

            TB = New ADODB.Recordset
            ' A client-side cursor gives RecordCount a real count, which the greater-than-zero
            ' check below needs.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from log where id_usuario = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_codigo_usuario.Text))

            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Do While Not TB.EOF

                    ' The day filter compares text, not dates: the first ten characters of each
                    ' string form must match, so the time of day is ignored only if both values
                    ' are formatted alike.
                    If Mid(TB.Fields("data").Value, 1, 10) = Mid(dt_data.Value, 1, 10) Then

                        lo = New DataGridViewRow
                        ' CreateCells shapes the row to the grid's columns so that Cells 0 to 2
                        ' exist.
                        lo.CreateCells(dbg_log)

                        lo.Cells(0).Value = TB.Fields("data").Value
                        lo.Cells(1).Value = TB.Fields("id_usuario").Value
                        lo.Cells(2).Value = TB.Fields("movimento").Value
                        dbg_log.Rows.Add(lo)

                    End If

                    TB.MoveNext()

                Loop

            End If

            TB.Close()

        Else

            MsgBox("Informe o código do usuário a ser consultado.", MsgBoxStyle.Information, "Informação")
            txt_codigo_usuario.Focus()

        End If

    End Sub

    Private Sub frm_pesq_log_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F4 Then

            Call Pesquisa_Log()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub frm_pesq_log_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Header visual styles must be off, or the header colours set below are not shown.
        dbg_log.EnableHeadersVisualStyles = False

        dbg_log.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_log.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_log.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_log.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_log.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_log.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_log.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

    End Sub

End Class
