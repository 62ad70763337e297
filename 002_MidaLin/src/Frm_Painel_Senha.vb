''' <summary>
''' Form that closes when Escape is pressed and otherwise has no code of its own.
''' </summary>
Public Class Frm_Painel_Senha
    Private Sub Frm_Painel_Senha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Frm_Painel_Senha_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
