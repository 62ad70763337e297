''' <summary>
''' Closes this form when the user presses Escape or clicks the exit button.
''' </summary>
Public Class frm_pesq_conferir_caixa
    Private Sub frm_pesq_conferir_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Every other key passes through without any action.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
