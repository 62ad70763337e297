' Replacement for the tax authority's NF-e / NFC-e web services (SEFAZ): a console program that
' answers on http://127.0.0.1:<porta>/ (default 8765) until it is stopped. The programs reach it
' through the appSettings key UrlSefaz of their .config (read by DalveTro's URL.BuscaURL).
Module Programa
    Sub Main(ByVal args As String())
        Dim porta As Integer = 8765
        If args.Length > 0 Then porta = CInt(args(0))
        Dim servidor As New ServidorSefaz(porta)
        servidor.Iniciar()
        Console.WriteLine("SEFAZ local em " & servidor.Endereco)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
