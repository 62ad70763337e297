''' <summary>
''' Confirmation dialog for frm_cad_caixa. Button1 or F2 calls Cobrar_Couvert_Artistico there.
''' Button2 or Escape skips the charge and returns focus to that form's discount field. Every path
''' then closes this dialog. F2 and Escape reach KeyDown only when the form's KeyPreview is on.
''' </summary>
Public Class frm_cad_caixa_cobrar_couvert
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frm_cad_caixa.txt_valor_desconto.Focus()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frm_cad_caixa.Cobrar_Couvert_Artistico()
        Me.Close()
    End Sub

    Private Sub frm_cad_caixa_cobrar_couvert_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frm_cad_caixa_cobrar_couvert_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call frm_cad_caixa.Cobrar_Couvert_Artistico()
            Me.Close()
        ElseIf e.KeyCode = Keys.Escape Then
            frm_cad_caixa.txt_valor_desconto.Focus()
            Me.Close()
        End If
    End Sub
End Class
