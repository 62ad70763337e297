Public Class frm_x_config_local_bd
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub
    Private Sub opt_servidor_CheckedChanged(sender As Object, e As EventArgs) Handles opt_servidor.CheckedChanged
        lbl_ip_servidor.Visible = False
        txt_ip_servidor.Text = ""
        txt_ip_servidor.Visible = False
    End Sub

    Private Sub opt_terminal_CheckedChanged(sender As Object, e As EventArgs) Handles opt_terminal.CheckedChanged
        lbl_ip_servidor.Visible = True
        txt_ip_servidor.Visible = True
        txt_ip_servidor.Text = ""
        txt_ip_servidor.Focus()
    End Sub

    Private Sub frm_x_config_local_bd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
