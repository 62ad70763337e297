''' <summary>
''' The form only handles closing: Escape or the close button shuts it, and its Load handler is
''' empty, so nothing is filled in at load.
''' </summary>
Public Class frm_x_estoque_abaixo_minimo
    Private Sub frm_x_estoque_abaixo_minimo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_x_estoque_abaixo_minimo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_fechar_Click(sender As System.Object, e As System.EventArgs) Handles bt_fechar.Click
        Me.Close()
    End Sub
End Class
