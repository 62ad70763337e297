''' <summary>
''' A notice window whose only action, bt_sair, closes it.
''' </summary>
Public Class frm_x_aviso_backup
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
