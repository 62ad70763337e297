' Sends one plain-text e-mail through an SMTP server using settings held in public fields, each
' mirrored by a property. Callers fill in sender, recipients, subject, body, server, credentials
' and up to three attachment paths, then call EnviaEmail. It checks the required settings in a
' fixed order, builds a MailMessage, and sends it with an SmtpClient. The result text goes into
' RetornoProcesso, and the Boolean return is True only after Send completes. The message and the
' client are disposed after every send attempt, whether it succeeds or fails.
Imports System.Net
Imports System.Net.Mail
Imports System.Windows.Forms

<Microsoft.VisualBasic.ComClass()> Public Class TELVARIX_EnviaEmail
    ''' <summary>
    ''' Caption used by every validation message box in EnviaEmail.
    ''' </summary>
    Const sTitulo = "ATENÇÃO"

    ''' <summary>
    ''' Written only inside the send Try, so a call that stops at validation leaves the text from
    ''' the previous call in place.
    ''' </summary>
    Public _RetornoProcesso As String

    Public _Remetente As String
    Public _Destinatario As String
    Public _Destinatario_CC As String
    Public _Destinatario_CCo As String
    Public _Titulo As String
    Public _TituloCorpo As String
    Public _Anexo1 As String
    Public _Anexo2 As String
    Public _Anexo3 As String
    Public _SMTP As String
    Public _DOMINIO As String
    Public _ServidorSSL As Boolean = False
    ''' <summary>
    ''' Held as text and converted with CInt at send time. An empty value is replaced by "25"
    ''' through the property, so the caller's object keeps that port afterwards.
    ''' </summary>
    Public _Porta As String
    Public _UserName As String
    ''' <summary>
    ''' Passed as the password of the NetworkCredential, with UserName as the user and DOMINIO as
    ''' the domain. DOMINIO is not checked and may be empty.
    ''' </summary>
    Public _PasswUserName As String

    Property RetornoProcesso() As String
        Get
            Return _RetornoProcesso
        End Get
        Set(value As String)
            _RetornoProcesso = value
        End Set
    End Property

    Property Remetente() As String
        Get
            Return _Remetente
        End Get
        Set(value As String)
            _Remetente = value
        End Set
    End Property
    Property Destinatario() As String
        Get
            Return _Destinatario
        End Get
        Set(value As String)
            _Destinatario = value
        End Set
    End Property
    Property Destinatario_CC() As String
        Get
            Return _Destinatario_CC
        End Get
        Set(value As String)
            _Destinatario_CC = value
        End Set
    End Property
    Property Destinatario_CCo() As String
        Get
            Return _Destinatario_CCo
        End Get
        Set(value As String)
            _Destinatario_CCo = value
        End Set
    End Property
    Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(value As String)
            _Titulo = value
        End Set
    End Property
    Property TituloCorpo() As String
        Get
            Return _TituloCorpo
        End Get
        Set(value As String)
            _TituloCorpo = value
        End Set
    End Property
    Property Anexo1() As String
        Get
            Return _Anexo1
        End Get
        Set(value As String)
            _Anexo1 = value
        End Set
    End Property
    Property Anexo2() As String
        Get
            Return _Anexo2
        End Get
        Set(value As String)
            _Anexo2 = value
        End Set
    End Property
    Property Anexo3() As String
        Get
            Return _Anexo3
        End Get
        Set(value As String)
            _Anexo3 = value
        End Set
    End Property
    Property SMTP() As String
        Get
            Return _SMTP
        End Get
        Set(value As String)
            _SMTP = value
        End Set
    End Property
    Property DOMINIO() As String
        Get
            Return _DOMINIO
        End Get
        Set(value As String)
            _DOMINIO = value
        End Set
    End Property
    Property ServidorSSL() As Boolean
        Get
            Return _ServidorSSL
        End Get
        Set(value As Boolean)
            _ServidorSSL = value
        End Set
    End Property
    Property Porta() As String
        Get
            Return _Porta
        End Get
        Set(value As String)
            _Porta = value
        End Set
    End Property
    Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(value As String)
            _UserName = value
        End Set
    End Property
    Property PasswUserName() As String
        Get
            Return _PasswUserName
        End Get
        Set(value As String)
            _PasswUserName = value
        End Set
    End Property

    ''' <summary>
    ''' Timeout is in milliseconds and goes straight to SmtpClient.Timeout. Returns False when a
    ''' required setting is missing or when Send throws.
    ''' </summary>
    Public Function EnviaEmail(Optional Timeout As Integer = 32250) As Boolean
        Dim Mensagem As MailMessage
        EnviaEmail = False

        Mensagem = New MailMessage()

        ' Only the first missing setting is reported, and nothing is sent. Trim of Nothing yields
        ' an empty string, so a field that was never set counts as missing. DOMINIO, ServidorSSL,
        ' Porta, copies and attachments are optional.
        If Trim(Remetente) = vbNullString Then
            MsgBox("Informe Remetente", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(Destinatario) = vbNullString Then
            MsgBox("Informe Destinatario", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(Titulo) = vbNullString Then
            MsgBox("Informe Titulo", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(TituloCorpo) = vbNullString Then
            MsgBox("Informe Titulo para Corpo do Email", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(SMTP) = vbNullString Then
            MsgBox("Informe SMTP", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(UserName) = vbNullString Then
            MsgBox("Informe Usuario Email", MsgBoxStyle.Critical, sTitulo)
        ElseIf Trim(PasswUserName) = vbNullString Then
            MsgBox("Informe Senha Usuario Email", MsgBoxStyle.Critical, sTitulo)
        Else
            If Trim(Porta) = vbNullString Then
                Porta = "25"
            End If
            Dim PortaNumero As Integer = CInt(Porta)

            'Define o e-mail do Remetente (De)
            Mensagem.From = New MailAddress(Remetente)
            'Define o e-mail do Destinatário Principal (Para)
            Mensagem.[To].Add(Destinatario)
            'Destinatario(s) cópia
            If Trim(Destinatario_CC) <> vbNullString Then
                ' MailAddressCollection.Add parses a comma-separated list, so several copy or
                ' blind-copy recipients can go in one string.
                Mensagem.CC.Add(Destinatario_CC)
            End If
            'Destinatario(s) cópia oculta
            If Trim(Destinatario_CCo) <> vbNullString Then
                Mensagem.Bcc.Add(Destinatario_CCo)
            End If
            'Define prioridade
            Mensagem.Priority = MailPriority.Normal
            'Define se o conteudo do email vai ser em HTML ou nao
            Mensagem.IsBodyHtml = False

            'Define o Assunto
            Mensagem.Subject = Titulo
            Mensagem.Body = TituloCorpo

            ' Subject and body are both encoded as ISO-8859-1 (Latin-1), so accented characters in
            ' Titulo and TituloCorpo are sent in that charset.
            Mensagem.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            Mensagem.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

            ' A single variable is reused for all three attachments. Each Attachment opens its
            ' file when it is created, here before the send.
            Dim AnexoEmail As Attachment
            'Coloca aqui anexos (arquivos do disco)
            If System.IO.File.Exists(Anexo1) Then
                AnexoEmail = New Attachment(Anexo1)
                Mensagem.Attachments.Add(AnexoEmail)
            End If
            If System.IO.File.Exists(Anexo2) Then
                AnexoEmail = New Attachment(Anexo2)
                Mensagem.Attachments.Add(AnexoEmail)
            End If
            If System.IO.File.Exists(Anexo3) Then
                AnexoEmail = New Attachment(Anexo3)
                Mensagem.Attachments.Add(AnexoEmail)
            End If


            'Define o objeto de envio
            Dim EnviarEmail As New SmtpClient()

            EnviarEmail.Timeout = Timeout
            'Define o SMTP para envio, normalmente é algo como smtp.seudominio.com (verifique com seu provedor)
            EnviarEmail.Host = SMTP
            ' CInt of Porta (done before the attachments are opened) and the address parsing
            ' above run outside the Try. A non-numeric Porta or a malformed address therefore
            ' raises to the caller instead of setting RetornoProcesso.
            EnviarEmail.Port = PortaNumero
            ' Cleared so that the explicit NetworkCredential set below is used rather than the
            ' credentials of the running Windows account.
            EnviarEmail.UseDefaultCredentials = False

            'Define o nome e senha do usuário de email (utilize o NOME DE USUARIO e não o endereço de e-mail)
            EnviarEmail.Credentials = New NetworkCredential(UserName, PasswUserName, DOMINIO)

            'Define se o envio será usando SSL ou não
            EnviarEmail.EnableSsl = ServidorSSL
            Try
                ' A synchronous call that blocks the calling thread until the server accepts the
                ' message or the Timeout expires.
                EnviarEmail.Send(Mensagem)
                EnviaEmail = True
                RetornoProcesso = "E-mail enviado com sucesso !"
            Catch ex As Exception
                ' The exception is not rethrown. The caller sees only the False return and this
                ' text, which includes the exception message.
                RetornoProcesso = "Ocorreram problemas no envio do e-mail. Error = " & ex.Message
            Finally
                ' Disposing the MailMessage also disposes its attachments, which releases the open
                ' handles on the attached files.
                Mensagem.Dispose()
                Mensagem = Nothing
                EnviarEmail.Dispose()
                EnviarEmail = Nothing
                AnexoEmail = Nothing
            End Try
        End If

    End Function

End Class
