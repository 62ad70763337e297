''' <summary>
''' Closes frm_pesq_resumo_produtos_vendidos as soon as this form loads, and Button1 closes this
''' form itself.
''' </summary>
Public Class frm_pesq_resumo_produtos_vendidos_mostra

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_resumo_produtos_vendidos_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm_pesq_resumo_produtos_vendidos.Close()
    End Sub

End Class
