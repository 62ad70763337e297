''' <summary>
''' Form whose only shown behavior is closing itself when Button1 is clicked.
''' </summary>
Public Class frm_rel_fechamento_caixa

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
End Class
