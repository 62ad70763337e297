''' <summary>
''' Lists the current restaurant's card types in a one-column grid and lets the user pick one. On
''' load the grid header is styled and the rows are filled from the tp_cartao table, filtered by
''' vCodigoEmpresa, using the shared TB recordset over ConexaoK. A double-click stores the chosen
''' description in vPesquisa, copies it into frm_cad_tipo_cartao's description box and closes this
''' form.
''' </summary>
Public Class frm_pesq_tp_cartao

    Private Sub frm_pesq_tp_cartao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_pesquisa_familia.EnableHeadersVisualStyles = False

        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.BackColor = System.Drawing.Color.SteelBlue

        dbg_pesquisa_familia.Columns(0).HeaderCell.Style.ForeColor = System.Drawing.Color.White

        dbg_pesquisa_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Carregar_Grid_Pesquisa()
    End Sub

    Private Sub Carregar_Grid_Pesquisa()
        '############## GRID_FAMILIA ###############

        dbg_pesquisa_familia.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = ConexaoK
        cmd.CommandText = "Select * from tp_cartao where id_restaurante = ?"
        ' The company code is bound as a string parameter of up to 255 characters instead of being
        ' joined into the SQL text.
        cmd.Parameters.Append(cmd.CreateParameter("id_restaurante", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(vCodigoEmpresa)))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' RecordCount is usable here because of the client-side cursor set above. With no rows the
        ' grid stays empty and TB is still closed.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False

                ' From here on, any error in the method stops the load and is raised to the
                ' caller.
                On Error GoTo 0
                Dim newdatarow As New DataGridViewRow()
                newdatarow.CreateCells(dbg_pesquisa_familia)
                newdatarow.Cells(0).Value = TB.Fields("descricao_tp_cartao").Value
                dbg_pesquisa_familia.Rows.Add(newdatarow)

                TB.MoveNext()
            Loop

        End If


        TB.Close()
        '############################################
    End Sub

    Private Sub dbg_pesquisa_familia_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa_familia.CellDoubleClick

        ' The description is read from column 0 of the current row, so double-clicking any cell of
        ' a row picks that row.
        vPesquisa = CStr(dbg_pesquisa_familia.Item(0, dbg_pesquisa_familia.CurrentRow.Index).Value)

        My.Forms.frm_cad_tipo_cartao.txt_descricao.Text = vPesquisa
        My.Forms.frm_cad_tipo_cartao.txt_descricao.Focus()

        Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
