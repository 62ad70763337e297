''' <summary>
''' Lists the items recorded under the comanda whose id is in frm_cad_pdv's comanda box, adding one
''' grid row per comanda_b record with its quantity, product description and issue date. Escape or
''' the exit button closes the form. Loading goes through the shared TB recordset and Conexao
''' connection, so Conexao must already be open, and whatever TB held before is replaced.
''' </summary>
Public Class frm_pesq_produtos_comprados
    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub frm_pesq_produtos_comprados_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_produtos_comprados_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' With no comanda id, no query runs and the grid stays empty.
        If frm_cad_pdv.txt_id_comanda.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real number of rows, so the check
            ' below works.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from comanda_b where id_referencia = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_referencia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_pdv.txt_id_comanda.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    Dim row = New DataGridViewRow()
                    ' CreateCells builds cells that match the grid's columns, so indexes 0 to 2
                    ' are its first three columns.
                    row.CreateCells(dbg_pesq_prod_comprados)
                    row.Cells(0).Value = TB.Fields("quantidade").Value
                    row.Cells(1).Value = TB.Fields("descricao_produto").Value
                    ' The date is shown as two-digit day, two-digit month and four-digit year,
                    ' separated by slashes.
                    row.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")

                    dbg_pesq_prod_comprados.Rows.Add(row)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub
End Class
