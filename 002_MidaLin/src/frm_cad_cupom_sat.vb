' Drives a SAT fiscal device and handles its approved cupom files. Most buttons create a library
' object, pass it the activation code from the combo on frm_cad_caixa, and write one field of its
' RETORNO into txt_consulta. Load reads the empresa row for the SAT printer and mail settings, and
' sets vCaminhoPasta to the current year and month, which Button3 opens. EnviarEmailSAT resets
' vCaminhoPasta to the previous month, zips that approved folder and mails every file in it to the
' accountant address, so Button3 opens the previous month after a send. A chosen XML prints on the
' printer Load read.
Imports System.Drawing.Printing
Imports System.IO
Public Class frm_cad_cupom_sat
    Private Sub bt_consultar_SAT_Click(sender As Object, e As EventArgs) Handles bt_consultar_SAT.Click
        Dim ConsultarSAT As New TelmeTo.SatStatusQuery
        ' The query takes only the numeric argument here, with no activation code, and
        ' txt_consulta shows the device's message text.
        Call ConsultarSAT.ConsultarSAT(0)
        txt_consulta.Text = ""
        txt_consulta.Text = ConsultarSAT.RETORNO.mensagem

    End Sub

    Private Sub bt_consultar_status_operacional_Click(sender As Object, e As EventArgs) Handles bt_consultar_status_operacional.Click
        Dim consulta_status As New TelmeTo.ConsultarStatusOperacional
        ' Reads the activation code from the open cash-register form. Only the serial number from
        ' the reply is shown.
        Call consulta_status.StatusOperacional(frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text, 0)
        txt_consulta.Text = ""
        txt_consulta.Text = consulta_status.RETORNO.nSerie

    End Sub

    Private Sub bt_extrair_logs_Click(sender As Object, e As EventArgs) Handles bt_extrair_logs.Click
        Dim extrair_logs As New TelmeTo.LogExtractor
        ' The extracted log goes under c:\MidaLin\Sat\ and its text is also shown in txt_consulta.
        Call extrair_logs.ExtrairLogs(frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text, 1, "c:\MidaLin\Sat\")
        txt_consulta.Text = ""
        txt_consulta.Text = extrair_logs.RETORNO.Log

    End Sub

    Private Sub bt_cancelar_Click(sender As Object, e As EventArgs) Handles bt_cancelar.Click
        Dim vrecebe_cpf_parametro As String
        vrecebe_cpf_parametro = InputBox("Informe o numero do CPF para o cancelamento.", "CPF nr.")
        ' An empty answer, which is also what Cancel on the InputBox gives, stops the cancellation
        ' and shows the message below.
        If vrecebe_cpf_parametro <> "" Then
            Dim Cancelar_Ultima_Venda As New TelmeTo.CancelaUltimaVenda
            ' The emitter CNPJ comes from the shared vCNPJEmitente and the signature from the
            ' cash-register form. The cancelled cupom is kept under c:\MidaLin\SAT\CANCELADO.
            Call Cancelar_Ultima_Venda.CancelarUltimaVenda(frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text,
                                                           vCNPJEmitente,
                                                           frm_cad_caixa.cmb_assinatura_digital.Text,
                                                           "001",
                                                           vrecebe_cpf_parametro,
                                                           "c:\MidaLin\SAT\CANCELADO",
                                                           1)
        Else
            MsgBox("Obrigatorio informar o numero do cpf do cliente.", MsgBoxStyle.Information, "Informação.")
        End If

    End Sub

    Private Sub bt_consultar_numero_sessao_Click(sender As Object, e As EventArgs) Handles bt_consultar_numero_sessao.Click
        Dim Consulta_Numero_Sessao As New TelmeTo.SessionNumberQuery
        Dim vNumero_Sessao As Integer
        ' InputBox returns "" on Cancel; that, or a text that is not a whole number, asks the device
        ' nothing.
        If Not Integer.TryParse(InputBox("Informe o numero da sessão.", "Pesquisando numero da sessão."), vNumero_Sessao) Then Exit Sub
        ' The session number goes through the shared vValor before it is passed to the query.
        vValor = vNumero_Sessao
        Call Consulta_Numero_Sessao.ConsultarNumeroSessao(frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text,
                                                          vValor, "", 0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()
        dialog.Title = "Abrir como"
        dialog.FileName = "Nome do arquivo"
        dialog.Filter = "Arquivos textos (*.xml)|*.xml"
        Dim result As DialogResult = dialog.ShowDialog()

        ' vPesquisa is set even when the dialog is cancelled. The print below needs both OK and a
        ' name that is not empty.
        vPesquisa = dialog.FileName

        If result = DialogResult.OK AndAlso vPesquisa <> "" Then
            Dim imp_instalada As New WELDERIO.TELVARIX_IMPRESSAOINSTALADA
            ' vImpressoraSAT is filled in Load from the empresa row, so the XML goes to the
            ' printer set for the company.
            Call imp_instalada.Impressao(vPesquisa, vImpressoraSAT)

        End If

    End Sub


    Private Sub ImpInicio_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpInicio.PrintPage
        Dim fontTitulo As New Font("Arial", 12, FontStyle.Bold)
        Dim fontBody As New Font("Arial", 12, FontStyle.Bold)
        Dim StatusPrinter As New Font("Arial", 8, FontStyle.Regular)
        Dim y As Integer
        e.Graphics.DrawString("", StatusPrinter, Brushes.Black, 0, y, New StringFormat())
        e.HasMorePages = False
    End Sub

    Dim vPortaEmail As String
    Dim vEmailContador As String
    Dim vEmailRemetente As String
    Dim vSenhaEmail As String
    Dim vRazao_Social_Remetente As String
    Dim vSMTP As String
    Dim vCaminhoPasta As String
    Private WithEvents ImpInicio As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Opens every empresa row on the shared TB recordset over the shared Conexao and reads only
    ''' the first. With no rows the mail fields stay empty and vImpressoraSAT keeps any value it
    ''' already had.
    ''' </summary>
    Private Sub frm_cad_cupom_sat_Load(sender As Object, e As EventArgs) Handles Me.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vImpressoraSAT = TB.Fields("impressora_sat").Value
            vPortaEmail = TB.Fields("porta_email").Value
            vEmailContador = TB.Fields("email_contador").Value
            vEmailRemetente = TB.Fields("email").Value
            vSenhaEmail = TB.Fields("senha_email").Value
            vRazao_Social_Remetente = TB.Fields("razao_social").Value
            vSMTP = TB.Fields("smtp").Value
        End If
        ' The current month gives year & two-digit month. March of year Y gives Y & "03", the
        ' folder Button3 opens.
        vCaminhoPasta = Format(Now, "yyyy") & Format(Now, "MM")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the approved folder named by vCaminhoPasta, whichever month Load or the last
        ' EnviarEmailSAT left there.
        Process.Start("Explorer", "C:\midalin\sat\aprovados\" & vCaminhoPasta)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call EnviarEmail()
    End Sub

    Public Function EnviarEmail() As Boolean

    End Function

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Call EnviarEmailSAT()
    End Sub

    Public Function EnviarEmailSAT() As Boolean
        ' On Error Resume Next lets every failing step below run on, whether the folder is missing,
        ' the zip fails or the send fails. Err keeps the error, so after the send the failure is
        ' shown to the user and the function returns False, True when all went through.
        On Error Resume Next

        Dim ano As Integer
        Dim mes As Integer

        ' The folder is for the previous month. With month mes=1 and year Y, mes becomes 12 and ano
        ' becomes Y-1, giving the folder (Y-1)&"12". Any other month just drops by one, so month
        ' 07 gives Y&"06".
        ano = Format(Now, "yyyy")
        ' Format returns text, and it is turned into a whole number on assignment, so "07" becomes
        ' 7 for the month test.
        mes = Format(Now, "MM")
        If mes = 1 Then
            mes = 12
            ano = ano - 1
            vCaminhoPasta = Format(ano, "0000") & Format(mes, "00")
        Else
            mes = mes - 1
            vCaminhoPasta = Format(ano, "0000") & Format(mes, "00")
        End If

        ' The zip is made beside the folder it compresses, then moved into it, so the GetFiles call
        ' below lists it along with the loose XML files. The one an earlier send of the month left
        ' there is deleted first, so it is neither packed into the new one nor in the way of the move.
        File.Delete("C:\midalin\sat\aprovados\" & vCaminhoPasta & "\xmlcompactado.zip")
        ' CreateFromDirectory fails if Y&"06".zip is already there beside the folder. Under On
        ' Error Resume Next the run then goes on, and the move and the send still happen.
        Call System.IO.Compression.ZipFile.CreateFromDirectory("C:\midalin\sat\aprovados\" & vCaminhoPasta, "C:\midalin\sat\aprovados\" & vCaminhoPasta & ".zip")
        File.Move("C:\midalin\sat\aprovados\" & vCaminhoPasta & ".zip", "C:\midalin\sat\aprovados\" & vCaminhoPasta & "\xmlcompactado.zip")


        Dim mail As New System.Net.Mail.MailMessage
        mail.From = New System.Net.Mail.MailAddress("clientes@empresa.example")
        mail.To.Add(vEmailContador)
        mail.Subject = "Cupons fiscais da empresa." & vNome_Empresa
        mail.Body = "Você esta recebendo os arquivos fiscais da empresa " & vNome_Empresa
        Dim smtp As New System.Net.Mail.SmtpClient("mail.empresa.example")
        Dim lista() As String
        ' Lists only the top level of the month folder. The moved xmlcompactado.zip is among the
        ' files, so the mail carries both the zip and each loose file.
        lista = Directory.GetFiles("C:\midalin\sat\aprovados\" & vCaminhoPasta & "\")

        For Each arquivo As String In lista

            ' Each attached path is also added to lstAnexos, so the list shows what went out and
            ' keeps growing over repeated sends.
            lstAnexos.Items.Add(New String(arquivo))
            mail.Attachments.Add(New System.Net.Mail.Attachment(arquivo))
        Next

        smtp.Credentials = New System.Net.NetworkCredential("clientes@empresa.example", "<SENHA_EMAIL>")
        smtp.EnableSsl = True
        smtp.Port = 587
        ' The timeout is in milliseconds, so Send gives up after 30 seconds.
        smtp.Timeout = 30000
        smtp.Send(mail)
        ' Dispose comes before the Err check, so the client is released whether or not the send
        ' failed.
        smtp.Dispose()
        If Err.Number <> 0 Then
            MsgBox("Não foi possível enviar o e-mail ao contador: " & Err.Description, vbExclamation, "Aviso.")
        Else
            ' Only this branch sets the result. Any error along the way leaves the Boolean at its
            ' default, False.
            EnviarEmailSAT = True
        End If

    End Function


End Class
