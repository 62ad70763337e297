Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

' Replacement for the mail server (SMTP) the programs send through (the code names the host
' mail.empresa.example, port 587, EnableSsl and a login). A small SMTP server on 127.0.0.1: it
' greets, answers EHLO/HELO, switches to TLS on STARTTLS, takes AUTH LOGIN or PLAIN once the link is
' encrypted, then MAIL FROM, RCPT TO and DATA, and keeps each message as it came (headers, body,
' attachments in MIME) in its folder as a .eml file, with a Return-Path and one Delivered-To line per
' recipient on top. As a submission server it asks for TLS before the login and for the login before
' MAIL FROM. It has no mailboxes: any user name and password are taken.
Public Class ServidorSmtp

    ' The PKCS#12 file stubs/Smtp/preparar makes (~/.config/.mono/smtp/mail.empresa.example.pfx).
    Public Shared ReadOnly CertificadoPadrao As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ".mono", "smtp", "mail.empresa.example.pfx")
    Private Const SENHA_PFX As String = "teste"

    Private ReadOnly _Porta As Integer
    Private ReadOnly _Pasta As String
    Private ReadOnly _Certificado As X509Certificate2
    Private _Ouvinte As TcpListener
    Private _Numero As Integer

    Public Sub New(ByVal porta As Integer, ByVal pasta As String, ByVal certificado As X509Certificate2)
        _Porta = porta
        _Pasta = pasta
        _Certificado = certificado
    End Sub

    Public Shared Function CarregarCertificado(ByVal arquivo As String) As X509Certificate2
        If Not File.Exists(arquivo) Then
            Throw New FileNotFoundException("Certificado do SMTP local não encontrado; rode stubs/Smtp/preparar.", arquivo)
        End If
        Return New X509Certificate2(arquivo, SENHA_PFX)
    End Function

    Public ReadOnly Property Endereco() As String
        Get
            Return "127.0.0.1:" & _Porta
        End Get
    End Property

    Public Sub Iniciar()
        Directory.CreateDirectory(_Pasta)
        _Ouvinte = New TcpListener(IPAddress.Loopback, _Porta)
        _Ouvinte.Start()
        Dim t As New Threading.Thread(AddressOf Aceitar)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub Parar()
        If _Ouvinte IsNot Nothing Then _Ouvinte.Stop()
    End Sub

    Private Sub Aceitar()
        Do
            Dim cliente As TcpClient
            Try
                cliente = _Ouvinte.AcceptTcpClient()
            Catch ex As Exception
                Exit Do
            End Try
            Dim t As New Threading.Thread(AddressOf Atender)
            t.IsBackground = True
            t.Start(cliente)
        Loop
    End Sub

    ' One conversation. Lines are read and written as Latin-1 so that every byte of the message is
    ' kept as sent.
    Private Sub Atender(ByVal estado As Object)
        Dim cliente As TcpClient = CType(estado, TcpClient)
        Dim latin1 As Encoding = Encoding.GetEncoding(28591)
        Dim fluxo As Stream = cliente.GetStream()
        Dim leitor As New StreamReader(fluxo, latin1)
        Dim escritor As New StreamWriter(fluxo, latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
        Dim cifrado As Boolean = False
        Dim autenticado As Boolean = False
        Dim remetente As String = Nothing
        Dim destinatarios As New List(Of String)
        Try
            escritor.WriteLine("220 " & Environment.MachineName & " ESMTP pronto")
            Do
                Dim linha As String = leitor.ReadLine()
                If linha Is Nothing Then Exit Do
                Dim comando As String = linha.ToUpperInvariant()
                If comando.StartsWith("EHLO ") OrElse comando = "EHLO" Then
                    remetente = Nothing
                    destinatarios.Clear()
                    escritor.WriteLine("250-" & Environment.MachineName)
                    If Not cifrado Then escritor.WriteLine("250-STARTTLS")
                    If cifrado Then escritor.WriteLine("250-AUTH LOGIN PLAIN")
                    escritor.WriteLine("250 8BITMIME")
                ElseIf comando.StartsWith("HELO") Then
                    remetente = Nothing
                    destinatarios.Clear()
                    escritor.WriteLine("250 " & Environment.MachineName)
                ElseIf comando = "STARTTLS" Then
                    If cifrado Then
                        escritor.WriteLine("503 TLS já ativo")
                    Else
                        escritor.WriteLine("220 Pronto para TLS")
                        Dim ssl As New SslStream(cliente.GetStream(), False)
                        ssl.AuthenticateAsServer(_Certificado, False, System.Security.Authentication.SslProtocols.Tls12 Or System.Security.Authentication.SslProtocols.Tls11 Or System.Security.Authentication.SslProtocols.Tls, False)
                        fluxo = ssl
                        leitor = New StreamReader(fluxo, latin1)
                        escritor = New StreamWriter(fluxo, latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
                        cifrado = True
                        autenticado = False
                        remetente = Nothing
                        destinatarios.Clear()
                    End If
                ElseIf comando.StartsWith("AUTH ") Then
                    If Not cifrado Then
                        escritor.WriteLine("530 Use STARTTLS antes")
                    ElseIf Autenticar(linha, leitor, escritor) Then
                        autenticado = True
                        escritor.WriteLine("235 Autenticado")
                    Else
                        escritor.WriteLine("501 Credenciais mal formadas")
                    End If
                ElseIf comando.StartsWith("MAIL FROM:") Then
                    If Not autenticado Then
                        escritor.WriteLine("530 Autenticação necessária")
                    Else
                        remetente = EnderecoDe(linha.Substring(10))
                        destinatarios.Clear()
                        escritor.WriteLine("250 OK")
                    End If
                ElseIf comando.StartsWith("RCPT TO:") Then
                    If remetente Is Nothing Then
                        escritor.WriteLine("503 MAIL FROM primeiro")
                    Else
                        destinatarios.Add(EnderecoDe(linha.Substring(8)))
                        escritor.WriteLine("250 OK")
                    End If
                ElseIf comando = "DATA" Then
                    If destinatarios.Count = 0 Then
                        escritor.WriteLine("503 RCPT TO primeiro")
                    Else
                        escritor.WriteLine("354 Termine com <CRLF>.<CRLF>")
                        Dim arquivo As String = Guardar(remetente, destinatarios, LerDados(leitor), latin1)
                        Console.WriteLine("mensagem de " & remetente & " para " & String.Join(", ", destinatarios) & ": " & arquivo)
                        remetente = Nothing
                        destinatarios.Clear()
                        escritor.WriteLine("250 OK guardada")
                    End If
                ElseIf comando = "RSET" Then
                    remetente = Nothing
                    destinatarios.Clear()
                    escritor.WriteLine("250 OK")
                ElseIf comando = "NOOP" Then
                    escritor.WriteLine("250 OK")
                ElseIf comando = "QUIT" Then
                    escritor.WriteLine("221 Até logo")
                    Exit Do
                Else
                    escritor.WriteLine("502 Comando não suportado")
                End If
            Loop
        Catch ex As Exception
            Console.WriteLine("SMTP: " & ex.Message)
        Finally
            cliente.Close()
        End Try
    End Sub

    ' AUTH LOGIN (user and password asked one after the other) or AUTH PLAIN (NUL user NUL password,
    ' on the command line or after an empty 334). True when a user name came in well formed.
    Private Shared Function Autenticar(ByVal linha As String, ByVal leitor As StreamReader, ByVal escritor As StreamWriter) As Boolean
        Dim partes() As String = linha.Split(" "c)
        Try
            Select Case partes(1).ToUpperInvariant()
                Case "LOGIN"
                    Dim usuario As String
                    If partes.Length > 2 Then
                        usuario = Decodificar(partes(2))
                    Else
                        escritor.WriteLine("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Username:")))
                        usuario = Decodificar(leitor.ReadLine())
                    End If
                    escritor.WriteLine("334 " & Convert.ToBase64String(Encoding.ASCII.GetBytes("Password:")))
                    Decodificar(leitor.ReadLine())
                    Return usuario <> ""
                Case "PLAIN"
                    Dim dados As String
                    If partes.Length > 2 Then
                        dados = Decodificar(partes(2))
                    Else
                        escritor.WriteLine("334 ")
                        dados = Decodificar(leitor.ReadLine())
                    End If
                    Dim campos() As String = dados.Split(ChrW(0))
                    Return campos.Length = 3 AndAlso campos(1) <> ""
            End Select
        Catch ex As FormatException
        End Try
        Return False
    End Function

    Private Shared Function Decodificar(ByVal base64 As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(base64.Trim()))
    End Function

    ' The address between < and > of "MAIL FROM:<a@b> ..." / "RCPT TO:<a@b>".
    Private Shared Function EnderecoDe(ByVal argumento As String) As String
        Dim a As String = argumento.Trim()
        Dim i As Integer = a.IndexOf("<"c)
        Dim f As Integer = a.IndexOf(">"c)
        If i >= 0 AndAlso f > i Then Return a.Substring(i + 1, f - i - 1)
        Return a.Split(" "c)(0)
    End Function

    ' The message lines up to the lone ".", with the leading dot the client doubled taken off.
    Private Shared Function LerDados(ByVal leitor As StreamReader) As String
        Dim texto As New StringBuilder()
        Do
            Dim linha As String = leitor.ReadLine()
            If linha Is Nothing OrElse linha = "." Then Exit Do
            If linha.StartsWith(".") Then linha = linha.Substring(1)
            texto.Append(linha).Append(vbCrLf)
        Loop
        Return texto.ToString()
    End Function

    ' Writes <pasta>/<date-time>-<n>.eml; it is written under another name first and then renamed,
    ' so a reader never sees half a message.
    Private Function Guardar(ByVal remetente As String, ByVal destinatarios As List(Of String), ByVal dados As String, ByVal latin1 As Encoding) As String
        Dim n As Integer = Threading.Interlocked.Increment(_Numero)
        Dim nome As String = Path.Combine(_Pasta, Format(Now, "yyyyMMdd-HHmmss-fff") & "-" & n & ".eml")
        Dim cabecalho As New StringBuilder()
        cabecalho.Append("Return-Path: <").Append(remetente).Append(">").Append(vbCrLf)
        For Each d As String In destinatarios
            cabecalho.Append("Delivered-To: ").Append(d).Append(vbCrLf)
        Next
        File.WriteAllText(nome & ".tmp", cabecalho.ToString() & dados, latin1)
        File.Move(nome & ".tmp", nome)
        Return nome
    End Function
End Class
