''' <summary>
''' Sets the payment notice's wording and colour from the shared vDias when the form loads; overdue
''' cases also close frm_pesq_gerencia, and bt_fechar just closes the notice.
''' </summary>
Public Class frm_x_aviso_titulo_aberto
    Private Sub frm_x_aviso_titulo_aberto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Zero days means the due date is today, shown in green.
        If vDias = 0 Then
            lbl_mensagem.Text = "Hoje esta vencendo o boleto referente a mensalidade do sistema. Caso não tenha recebido, por favor entrar em contato."
            Label1.ForeColor = Color.Green
            lbl_mensagem.ForeColor = Color.Green
        ElseIf vDias > 1 And vDias <= 5 Then
            lbl_mensagem.Text = "Seu titulo esta vencido a " & vDias & " dias. Por favor entrar em contato pelo telefone (00) 90000-0000"
            Label1.ForeColor = Color.Orange
            lbl_mensagem.ForeColor = Color.Orange
            frm_pesq_gerencia.Close()
        ElseIf vDias > 5 Then
            lbl_mensagem.Text = "Seu titulo esta vencido a " & vDias & " dias. Evite o bloqueio do sistema. Por favor entrar em contato pelo telefone (00) 90000-0000"
            Label1.ForeColor = Color.Red
            lbl_mensagem.ForeColor = Color.Red
            frm_pesq_gerencia.Close()
        End If

    End Sub

    Private Sub bt_fechar_Click(sender As Object, e As EventArgs) Handles bt_fechar.Click
        Me.Close()
    End Sub
End Class
