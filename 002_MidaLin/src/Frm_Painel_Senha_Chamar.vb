''' <summary>
''' Calls a value onto the Frm_Painel_Senha panel, which shows the current value and the two before
''' it. A new value shifts the older ones down a box. Each call plays a chime. Button1 opens the
''' panel through its default form instance.
''' </summary>
Public Class Frm_Painel_Senha_Chamar
    Private Sub bt_chamar_Click(sender As Object, e As EventArgs) Handles bt_chamar.Click

        ' A changed value shifts the history only when the panel already shows something. For
        ' example, if the panel shows 12 with 11 before it, entering 13 leaves 13, 12, 11. A
        ' repeated or first value just sets the top box, so the history never gets duplicates or
        ' blanks.
        If Frm_Painel_Senha.txt_senha.Text <> Me.txt_senha.Text Then
            If Frm_Painel_Senha.txt_senha.Text <> "" Then
                Frm_Painel_Senha.txt_senha_2.Text = Frm_Painel_Senha.txt_senha_1.Text
                Frm_Painel_Senha.txt_senha_1.Text = Frm_Painel_Senha.txt_senha.Text
                Frm_Painel_Senha.txt_senha.Text = Me.txt_senha.Text
            Else
                Frm_Painel_Senha.txt_senha.Text = Me.txt_senha.Text
            End If
        Else
            Frm_Painel_Senha.txt_senha.Text = Me.txt_senha.Text
        End If

        ' The chime plays on every click, including a repeated value, so the same value can be
        ' called again audibly.
        My.Computer.Audio.Play("c:\Windows\Media\chimes.wav")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Painel_Senha.Show()
    End Sub
End Class
