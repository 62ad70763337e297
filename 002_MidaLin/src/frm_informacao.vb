''' <summary>
''' Information window that closes on Escape. One label opens a PDF at a fixed path. Another goes
''' through every product row and copies its descriptao into each comanda_b row with the same
''' id_produto, then shows a completion message. It uses the shared TB recordset, Conexao connection
''' and sql string as they stand.
''' </summary>
Public Class frm_informacao
    Private Sub frm_informacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_informacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

        ' Any failure here, such as the file being absent or having no associated viewer, is
        ' silently ignored.
        On Error Resume Next
        Process.Start("c:\MidaLin\contrato.pdf")

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

        Dim cmd As ADODB.Command
        Dim afetados As Object = Nothing

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count instead of -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' The two ? markers are filled in order from the array given to Execute: descricao
                ' first, then id_produto.
                sql = "update comanda_b set descricao_produto = ? where id_produto = ?"
                cmd = New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandText = sql
                ' One command runs per product, so comanda_b rows whose id matches no product keep
                ' their old description.
                cmd.Execute(afetados, New Object() {TB.Fields("descricao").Value, TB.Fields("id_produto").Value})
                TB.MoveNext()
            Loop

        End If

        TB.Close()

        MsgBox("Fim do processo")

    End Sub
End Class
