' On load, fills the dbg_pesquisa grid with each open receivable whose id_comanda has no matching
' row in comanda_b, showing id_titulo, razao_social and id_comanda. It walks the open receivables
' and runs one parameterized lookup per row, reusing the TB and TBPESQ recordset variables and the
' Conexao connection from mod_abrir_mysql, which must already be open.
Imports ADODB

Public Class Frm_X_Help
    Private Sub Frm_X_Help_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from contas_receber where status = 'Aberto'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            While TB.EOF = False

                TBPESQ = New Recordset
                TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
                Dim IdComanda As String = "" & TB.Fields("id_comanda").Value
                Dim Cmd As New ADODB.Command
                Cmd.ActiveConnection = Conexao
                Cmd.CommandText = "Select * from comanda_b where id_comanda = ?"
                ' The size is the value's length plus one, so an id of "A12" is sent as a varchar
                ' of size 4, and an empty id still gets size 1.
                Cmd.Parameters.Append(Cmd.CreateParameter("id_comanda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(IdComanda) + 1, IdComanda))
                TBPESQ.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' Only receivables with no comanda_b row reach the grid.
                If TBPESQ.RecordCount = 0 Then
                    Dim Linha As New DataGridViewRow
                    Linha.CreateCells(Me.dbg_pesquisa)

                    Linha.Cells(0).Value = TB.Fields("id_titulo").Value
                    Linha.Cells(1).Value = TB.Fields("razao_social").Value
                    Linha.Cells(2).Value = TB.Fields("id_comanda").Value

                    Me.dbg_pesquisa.Rows.Add(Linha)
                End If
                ' TBPESQ gets a new recordset on each pass, so it is closed before the next
                ' receivable.
                TBPESQ.Close()
                TB.MoveNext()
            End While

        End If
        TB.Close()
    End Sub
End Class
