''' <summary>
''' Message form where one button closes it and the other has the shell open a download address
''' before closing.
''' </summary>
Public Class frm_mensagem_versao
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("www.pedidofacil.example/downloads/pedidofacil.exe")
        Close()
    End Sub

End Class
