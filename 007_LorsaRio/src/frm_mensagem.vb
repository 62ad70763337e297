''' <summary>
''' Message banner shown over the other screens (frm_abrir_comanda: "Comanda bloqueada"). The
''' caller shows it and then sets lbl_mensagem; Fechar or Esc closes it.
''' </summary>
Public Class frm_mensagem
    Private Sub frm_mensagem_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_fechar_Click(sender As System.Object, e As System.EventArgs) Handles bt_fechar.Click
        Me.Close()
    End Sub
End Class
