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
    ''' <summary>
    ''' Salvar: cria c:\MidaLin\empresa.txt, a lista de servidores que o login lê (Carregar_Servidor).
    ''' Servidor: o banco está nesta máquina; Terminal: o banco está no IP informado. Sem port.txt o
    ''' login também não abre: ele é criado com a porta do MySQL, 3306.
    ''' </summary>
    Private Sub bt_entrar_Click(sender As Object, e As EventArgs) Handles bt_entrar.Click
        If opt_terminal.Checked And txt_ip_servidor.Text = "" Then
            MsgBox("Informe o IP do servidor.", MsgBoxStyle.Information, "Informação.")
            txt_ip_servidor.Focus()
            Exit Sub
        End If
        If opt_terminal.Checked Then
            System.IO.File.WriteAllText("c:\MidaLin\empresa.txt", txt_ip_servidor.Text)
        Else
            System.IO.File.WriteAllText("c:\MidaLin\empresa.txt", "localhost")
        End If
        Try
            System.IO.File.OpenText("c:\Midalin\port.txt").Close()
        Catch ex As System.IO.IOException
            System.IO.File.WriteAllText("c:\Midalin\port.txt", "3306")
        End Try
        Me.Close()
    End Sub
End Class
