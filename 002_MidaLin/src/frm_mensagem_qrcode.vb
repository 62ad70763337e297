''' <summary>
''' Message form that does nothing but close itself when its exit button is clicked.
''' </summary>
Public Class frm_mensagem_qrcode
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub
End Class
