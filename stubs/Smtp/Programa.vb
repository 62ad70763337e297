' Replacement for the mail server (SMTP) the programs send through: a console program that answers
' on 127.0.0.1:<porta> (default 587, the port the code sets) until it is stopped, and keeps each
' message in <pasta> (default "email", under the current folder) as a .eml file. The TLS certificate
' (for STARTTLS, which the code asks for with EnableSsl) is the PKCS#12 file made by stubs/Smtp/preparar.
'
' Usage: mono Smtp.exe [porta] [pasta] [arquivo .pfx]
Module Programa
    Sub Main(ByVal args As String())
        Dim porta As Integer = 587
        Dim pasta As String = "email"
        Dim pfx As String = ServidorSmtp.CertificadoPadrao
        If args.Length > 0 Then porta = CInt(args(0))
        If args.Length > 1 Then pasta = args(1)
        If args.Length > 2 Then pfx = args(2)
        Dim servidor As New ServidorSmtp(porta, pasta, ServidorSmtp.CarregarCertificado(pfx))
        servidor.Iniciar()
        Console.WriteLine("SMTP local em " & servidor.Endereco & ", mensagens em " & IO.Path.GetFullPath(pasta))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
