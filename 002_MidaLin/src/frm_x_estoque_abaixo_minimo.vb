''' <summary>
''' Closes the form when the close button is clicked or when Escape is pressed while that button has
''' focus.
''' </summary>
Public Class frm_x_estoque_abaixo_minimo
    Private Sub bt_fechar_Click(sender As Object, e As EventArgs) Handles bt_fechar.Click
        Me.Close()

    End Sub

    Private Sub lbl_mensagem_Click(sender As Object, e As EventArgs) Handles lbl_mensagem.Click

    End Sub

    Private Sub bt_fechar_KeyDown(sender As Object, e As KeyEventArgs) Handles bt_fechar.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
