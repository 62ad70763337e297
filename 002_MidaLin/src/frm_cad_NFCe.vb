Imports System.IO.Ports
Imports System.Net.Mail
Imports WELDERIO
Imports System.IO
Imports GALNEVO.MODELO_DANFE
Imports System.IO.Compression
Imports MySql.Data.MySqlClient

Partial Public Class frm_cad_NFCe
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstanexos As ListBox

    Dim vCaminhoPasta As String

    Function EnviarEmail() As Boolean

        Dim vAno As Integer
        Dim mes As Integer

        vAno = Format(Now, "yyyy")
        mes = Format(Now, "MM")

        ' January rolls back to December of the previous year; any other month just subtracts one.
        If mes = 1 Then
            mes = 12
            vAno = vAno - 1
            vCaminhoPasta = Format(vAno, "0000") & Format(mes, "00")
        Else
            mes = (mes - 1)
            vCaminhoPasta = Format(vAno, "0000") & Format(mes, "00")
        End If

        ' The zip is made beside the folder, then moved into it. The one an earlier send of the
        ' month left there is deleted first, so it is neither packed into the new one nor in the way
        ' of the move. These lines sit before On Error and are not skipped.
        File.Delete("C:\midalin\nfe\aprovados\" & vCaminhoPasta & "\xmlcompactado.zip")
        ZipFile.CreateFromDirectory("C:\midalin\nfe\aprovados\" & vCaminhoPasta, "C:\midalin\nfe\aprovados\" & vCaminhoPasta & ".zip")
        File.Move("C:\midalin\nfe\aprovados\" & vCaminhoPasta & ".zip", "C:\midalin\nfe\aprovados\" & vCaminhoPasta & "\xmlcompactado.zip")
        ' From here on any runtime error is skipped and execution continues; Err keeps the error, so
        ' after the send a failed recipient, attachment or send is shown to the user and the
        ' function yields False, True when all went through.
        On Error Resume Next
        Dim mail As New MailMessage()

        mail.From = New MailAddress("clientes@empresa.example")

        mail.To.Add(vEmailContador)

        mail.Subject = "Cupons fiscais da empresa." & frm_menu.Text

        mail.Body = "Você esta recebendo os arquivos fiscais da empresa " & vNome_Empresa
        Dim client As New SmtpClient("mail.empresa.example")

        ' The zip created above lies in this folder, so it is listed and attached too.
        Dim filePaths As String() = Directory.GetFiles("C:\midalin\nfe\aprovados\" & vCaminhoPasta & "\")
        For Each filename As String In filePaths

            Dim filePath As String = filename

            lstanexos.Items.Add(New [String](filePath))
            mail.Attachments.Add(New System.Net.Mail.Attachment(filePath))

        Next

        client.Credentials = New System.Net.NetworkCredential("clientes@empresa.example", "SMTP_PASSWORD_PLACEHOLDER")
        client.EnableSsl = True
        client.Port = 587
        ' Timeout is in milliseconds, so 30000 is 30 seconds.
        client.Timeout = 30000
        client.Send(mail)
        client.Dispose()
        If Err.Number <> 0 Then
            MsgBox("Não foi possível enviar o e-mail ao contador: " & Err.Description, vbExclamation, "Aviso.")
        Else
            EnviarEmail = True
        End If
    End Function

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        frm_cad_NFCe_Cancelamento.Show()
    End Sub

    Private Sub txtdanfe_TextChanged(sender As Object, e As EventArgs) Handles txtdanfe.TextChanged

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        frm_cad_NFCe_Inutilização.MdiParent = frm_menu
        frm_cad_NFCe_Inutilização.Show()
    End Sub
End Class
