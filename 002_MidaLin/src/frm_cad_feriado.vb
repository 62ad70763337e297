''' <summary>
''' Keeps the feriado table in step with a two-column grid of date and reason. Saving inserts each
''' grid row that has a reason, unless the same date and reason pair is already stored. Deleting
''' removes every stored row after a yes/no prompt, then reloads the grid from the table. All of
''' this runs through the connection Conexao, and loading uses the recordset TB.
''' </summary>
Public Class frm_cad_feriado
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim falhas As Integer = 0

        For i = 0 To dbg_feriados.RowCount - 1
            Try
            ' Rows whose reason cell is empty are skipped.
            If dbg_feriados.Rows(i).Cells(1).Value <> "" Then


                ' The date is written as yyyy-MM-dd. In the reason, backslashes are doubled and
                ' then single quotes are doubled. Because of WHERE NOT EXISTS, saving the same
                ' grid twice inserts each pair only once.
                sql = "insert into feriado(data_feriado,motivo_feriado)" &
                      " select '" & Format(CDate(dbg_feriados.Rows(i).Cells(0).Value), "yyyy-MM-dd") & "','" & _
                      Replace(Replace(CStr(dbg_feriados.Rows(i).Cells(1).Value), "\", "\\"), "'", "''") & "' from dual" & _
                      " where not exists (select 1 from feriado where data_feriado = '" & Format(CDate(dbg_feriados.Rows(i).Cells(0).Value), "yyyy-MM-dd") & _
                      "' and motivo_feriado = '" & Replace(Replace(CStr(dbg_feriados.Rows(i).Cells(1).Value), "\", "\\"), "'", "''") & "')"

                Conexao.Execute(sql)

            End If
            Catch
                ' A failing row, such as one whose date CDate cannot parse, is counted, and the
                ' loop goes on with the next row.
                falhas += 1
            End Try

        Next i
        If falhas > 0 Then MsgBox("Não foi possível salvar " & falhas & " feriado(s).", vbExclamation, "Feriados")
      
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click

        vPesquisa0 = MsgBox("Deseja realmente excluir TODOS os feriados?", vbQuestion + vbYesNo, "Exclusão")

        If vPesquisa0 = vbNo Then Exit Sub

        Conexao.Execute("delete from feriado")

        ' After the delete, reloading leaves the grid empty.
        Carregar_Feriados()

    End Sub

    Private Sub Carregar_Feriados()

        dbg_feriados.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from feriado", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Dim itens As DataGridViewRow
            While TB.EOF = False

                itens = New DataGridViewRow
                itens.CreateCells(dbg_feriados)
                On Error Resume Next
                ' Under On Error Resume Next, a failing field read leaves that cell unset and the
                ' row is still added.
                itens.Cells(0).Value = Format(TB.Fields("data_feriado").Value, "dd/MM/yyyy")
                itens.Cells(1).Value = TB.Fields("motivo_feriado").Value
                dbg_feriados.Rows.Add(itens)
                TB.MoveNext()

            End While

        End If

        TB.Close()

    End Sub

End Class
