Imports System.IO
Imports Xunit

' Printing a SAT receipt from the authorised XML, on the serial ESC/POS printer (TELVARIX_IMPRESSAO) and
' on an installed printer (TELVARIX_IMPRESSAOINSTALADA), read back from the printers' stand-ins.
Public Class ImpressaoTests

    ' Runs a stand-in script of stubs/ and gives back what it printed.
    Private Shared Function Stub(ByVal script As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Env.RepoRoot, "stubs", script) & """ " & argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim saida = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
        p.WaitForExit()
        Assert.True(p.ExitCode = 0, saida)
        Return saida
    End Function

    ' Prints through the CUPS queue "SAT" (a PDF printer) and gives back the page's text; the images
    ' drawn on it go to imagem-NNN.png.
    Private Shared Function ImprimirInstalada(ByVal c As Caixa, ByVal xml As String) As String
        Dim saida = Path.Combine(c.Pasta, "impresso")
        Stub("Printers/printers", """" & saida & """ SAT")
        Dim impressora As New WELDERIO.TELVARIX_IMPRESSAOINSTALADA
        impressora.Impressao(xml, "SAT")
        Dim pdf As String = Nothing
        For i = 1 To 300
            pdf = Directory.GetFiles(Path.Combine(saida, "SAT"), "*.pdf").FirstOrDefault()
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(500)
        Process.Start("pdfimages", "-png """ & pdf & """ """ & Path.Combine(c.Pasta, "imagem") & """").WaitForExit()
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return texto
    End Function

    ' Prints on the serial printer's stand-in at COM5 (115200 baud) as the given model, and gives back
    ' the bytes it got; ok takes ImprimeXML's result.
    Private Shared Function ImprimirSerial(ByVal c As Caixa, ByVal xml As String, ByVal modelo As WELDERIO.TELVARIX_IMPRESSAO.eImpressora, ByRef ok As Boolean) As String
        Dim captura = Path.Combine(c.Pasta, "com5-" & modelo.ToString() & ".bin")
        Stub("SerialPrinter/serialprinter", """" & c.Pasta & """ """ & captura & """")
        Dim anterior = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = c.Pasta
            ok = New WELDERIO.TELVARIX_IMPRESSAO().ImprimeXML(xml, "", "", "COM5", modelo, False, "", 7, 115200)
            Threading.Thread.Sleep(500)
        Finally
            Environment.CurrentDirectory = anterior
            Stub("SerialPrinter/serialprinter", "stop """ & c.Pasta & """")
        End Try
        Return Text.Encoding.ASCII.GetString(File.ReadAllBytes(captura))
    End Function

    ' The 44 digits of the key in groups of four, as both printers write them under the barcode.
    Private Shared Function ChaveAgrupada(ByVal chaveConsulta As String) As String
        Dim chave = chaveConsulta.Substring(3)
        Return String.Join(" ", Enumerable.Range(0, 11).Select(Function(i) chave.Substring(i * 4, 4)))
    End Function

    ' Takes the approximate tax (vItem12741) out of the sale's last item, as a product without one is sent.
    Private Shared Function SemTributoNoUltimoItem(ByVal c As Caixa, ByVal venda As TelmeTo.SalesDataSender) As String
        Dim xml = c.Pasta & "\Aprovados\" & venda.RETORNO.chaveConsulta & ".xml"
        Dim texto = File.ReadAllText(xml)
        Dim i = texto.LastIndexOf("<vItem12741>")
        File.WriteAllText(xml, texto.Remove(i, texto.IndexOf("</vItem12741>", i) + 13 - i))
        Return xml
    End Function

    <Fact>
    Public Sub Extrato_da_venda_na_impressora_serial()
        Dim c As New Caixa
        Dim venda = c.VendaAutorizada()
        Dim ok As Boolean
        Dim impresso = ImprimirSerial(c, SemTributoNoUltimoItem(c, venda), WELDERIO.TELVARIX_IMPRESSAO.eImpressora.Sweda, ok)

        Assert.True(ok, String.Join(" / ", Dialogs.Shown))
        Assert.Contains("Extrato No. 000001", impresso)
        Assert.Contains("X-Burguer", impresso)
        Assert.Contains("2.0000 UN x 12.50 (0,00)* = 25.00", impresso)
        Assert.Contains("1.0000 UN x 6.00 ()* = 6.00", impresso)
        Assert.Contains("Total".PadRight(20) & "31.00".PadLeft(35), impresso)
        Assert.Contains("Dinheiro".PadRight(20) & "50.00".PadLeft(35), impresso)
        Assert.Contains("Troco".PadRight(20) & "19.00".PadLeft(35), impresso)
        Assert.Contains(ChaveAgrupada(venda.RETORNO.chaveConsulta), impresso)
        ' The QR code goes to the printer's memory (GS ( k ... 1 P 0) with the CF-e's QR fields.
        Assert.Contains(Chr(&H31) & Chr(&H50) & Chr(&H30) & venda.RETORNO.chaveConsulta & "|", impresso)
        ' Paper cut at the end.
        Assert.EndsWith(Chr(29) & "V1" & vbLf, impresso)

        ' On a Bematech printer the key goes out as its CODE128 barcode (GS k I), not as the Sweda's
        ' half key in plain text. Its QR code is drawn by Bematech's MP2032 library, which is not
        ' here, so the print stops there.
        Dim impressoBematech = ImprimirSerial(c, c.Pasta & "\Aprovados\" & venda.RETORNO.chaveConsulta & ".xml", WELDERIO.TELVARIX_IMPRESSAO.eImpressora.Bematech, ok)
        Assert.Contains(Chr(29) & "kI" & Chr(28) & venda.RETORNO.chaveConsulta.Substring(3), impressoBematech)
    End Sub

    <Fact>
    Public Sub Extrato_da_venda_na_impressora_instalada()
        Dim c As New Caixa
        Dim venda = c.VendaAutorizada()

        Dim texto = ImprimirInstalada(c, SemTributoNoUltimoItem(c, venda))

        Assert.Contains("EXTRATO NO. 000001", texto)
        Assert.Contains("X-Burguer", texto)
        Assert.Contains("31.00", texto)
        Assert.Contains(ChaveAgrupada(venda.RETORNO.chaveConsulta), texto)
        Assert.DoesNotContain("CANCELAMENTO", texto)
        ' The barcode holds the key, the QR code the CF-e's QR fields.
        Dim codigos = Directory.GetFiles(c.Pasta, "imagem-*.png").Select(Function(f) New ZXing.BarcodeReader().Decode(New Bitmap(f))).ToList()
        Assert.Contains(codigos, Function(r) r IsNot Nothing AndAlso r.BarcodeFormat = ZXing.BarcodeFormat.CODE_128 AndAlso r.Text = venda.RETORNO.chaveConsulta.Substring(3))
        Assert.Contains(codigos, Function(r) r IsNot Nothing AndAlso r.BarcodeFormat = ZXing.BarcodeFormat.QR_CODE AndAlso r.Text.StartsWith(venda.RETORNO.chaveConsulta & "|"))
    End Sub

    <Fact>
    Public Sub Extrato_do_cancelamento_na_impressora_instalada()
        Dim c As New Caixa
        Dim venda = c.VendaAutorizada()
        Dim canc As New TelmeTo.CancelaUltimaVenda
        canc.CancelarUltimaVenda("12345678", "16716114000172", "SGR-SAT", "001", "12345678909", c.Pasta & "\Aprovados", 0)

        Dim texto = ImprimirInstalada(c, c.Pasta & "\Aprovados\" & canc.RETORNO.chaveConsulta & "_CANCELAMENTO.xml")

        Assert.Contains("CANCELAMENTO", texto)
        Assert.Contains("DADOS DO CUPOM FISCAL ELETRONICO CANCELADO TOTAL R$ 31.00", texto)
        Assert.Contains(ChaveAgrupada(canc.RETORNO.chaveConsulta), texto)
        ' The cancelled sale's section gets its QR code too.
        Dim codigos = Directory.GetFiles(c.Pasta, "imagem-*.png").Select(Function(f) New ZXing.BarcodeReader().Decode(New Bitmap(f))).ToList()
        Assert.Contains(codigos, Function(r) r IsNot Nothing AndAlso r.BarcodeFormat = ZXing.BarcodeFormat.QR_CODE AndAlso r.Text.StartsWith(venda.RETORNO.chaveConsulta & "|"))
    End Sub
End Class
