''' <summary>
''' Looks up the unpaid items of a table's account and lists them in a grid, with a highlighted
''' total row at the end. The panel turns red when unpaid items exist and dark green when there are
''' none. A lookup runs when the table field loses focus or the search button is clicked, and both
''' paths call Consultar_Conta. That method reads through the shared recordset TB over the shared
''' connection Conexao. Closing by button or Escape returns focus to the waiter field on
''' frm_cad_pdv.
''' </summary>
Public Class frm_pesq_mesa

    Private Sub txt_mesa_LostFocus(sender As Object, e As System.EventArgs) Handles txt_mesa.LostFocus

        Call Consultar_Conta()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Me.Close()
        frm_cad_pdv.txt_id_garcom.Focus()

    End Sub

    Private Sub frm_pesq_mesa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
                frm_cad_pdv.txt_id_garcom.Focus()
        End Select

    End Sub

    Sub Consultar_Conta()

        If txt_mesa.Text = "" Then Exit Sub

        ' Left-pads with zeros to four characters, so "7" becomes "0007" before it is bound as the
        ' query value; longer input is left as typed.
        txt_mesa.Text = txt_mesa.Text.PadLeft(4, "0")

        dbg_itens.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor gives RecordCount the real row count, which the branch below
        ' depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from comanda_b_temp " & _
                "where id_referencia = ? and pago = 'Nao'"
        ' The parameter size is taken from the padded text length, so it is at least 4.
        cmd.Parameters.Append(cmd.CreateParameter("id_referencia", ADODB.DataTypeEnum.adVarChar, _
                ADODB.ParameterDirectionEnum.adParamInput, Len(txt_mesa.Text), txt_mesa.Text))

        TB.Open(cmd _
                , , ADODB.CursorTypeEnum.adOpenDynamic _
                , ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then

            Dim Row As DataGridViewRow

            TB.MoveFirst()

            ' The running total lives outside this method, so it must be reset before each lookup.
            vSoma_Total = 0

            While Not TB.EOF

                Row = New DataGridViewRow
                Row.CreateCells(dbg_itens)

                Row.Cells(0).Value = TB.Fields!quantidade.Value
                Row.Cells(1).Value = TB.Fields!id_produto.Value
                Row.Cells(2).Value = TB.Fields!descricao_produto.Value
                Row.Cells(3).Value = Format(TB.Fields!valor_unitario.Value, "#0.0000")
                Row.Cells(4).Value = Format(TB.Fields!valor_total.Value, "#0.0000")

                Row.Cells(5).Value = TB.Fields!observacao.Value

                ' The total adds raw values, while the cells show four decimals and the total row
                ' shows two.
                vSoma_Total = vSoma_Total + TB.Fields!valor_total.Value

                dbg_itens.Rows.Add(Row)

                TB.MoveNext()

            End While

            Dim row_aux As New DataGridViewRow

            row_aux.CreateCells(dbg_itens)

            row_aux.Cells(2).Value = "Valor total"
            row_aux.Cells(4).Value = Format(vSoma_Total, "##0.00")

            dbg_itens.Rows.Add(row_aux)

            For i = 0 To dbg_itens.RowCount - 1
                If dbg_itens.Rows(i).Cells(2).Value = "Valor total" Then
                    dbg_itens.Rows(i).DefaultCellStyle.BackColor = Color.Blue
                    dbg_itens.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
            Next

            Panel1.BackColor = Color.Red

        Else
            Panel1.BackColor = Color.DarkGreen
        End If
        ' Closing here on both branches lets the next lookup reopen TB.
        TB.Close()
        txt_mesa.Focus()

    End Sub

    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click
        Call Consultar_Conta()
    End Sub
End Class
