Imports System.IO
Imports System.Text.RegularExpressions
Imports GALNEVO
Imports Xunit

' The NFC-e DANFE that frm_cad_NFCe prints once the note is authorised, on an installed printer (the
' CUPS PDF stand-in of stubs/Printers, whose page is read back as text).
Public Class DanfeTests
    ''' <summary>
    ''' Name of the print queue the printers script creates; its PDFs land under printed/NFCE_DANFE.
    ''' </summary>
    Private Const FILA As String = "NFCE_DANFE"
    Private Shared ReadOnly Impressos As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")

    <Fact>
    Public Sub DANFE_da_nota_autorizada_sai_na_impressora_com_chave_total_e_protocolo()
        Nfce.Preparar()
        ' Runs the printers script with the output folder and queue name, so jobs sent to FILA
        ' come out as PDFs under Impressos.
        Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Impressos & """ " & FILA)
        ' Old PDFs are removed so that the Single() below finds only this run's page.
        For Each f In Directory.GetFiles(Path.Combine(Impressos, FILA))
            File.Delete(f)
        Next
        Dim pasta = Nfce.NovaPasta()
        Dim nota = Nfce.NotaAssinada(pasta)
        Dim autorizada = Nfce.Autorizada(pasta, nota)
        Dim imprimir As New TELVARIX_IMPRESSAOINSTALADA

        Assert.True(imprimir.Impressao(pasta & "\Aprovados\" & autorizada.chNFe & "-procNFe.xml", FILA))

        ' Printing is asynchronous, so the loop polls for up to 60 seconds until a PDF appears. It
        ' then waits half a second more so the file is complete before it is read.
        Dim limite = Date.Now.AddSeconds(60)
        Do While Directory.GetFiles(Path.Combine(Impressos, FILA), "*.pdf").Length = 0 AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
        Threading.Thread.Sleep(500)
        Dim pdf = Directory.GetFiles(Path.Combine(Impressos, FILA), "*.pdf").Single()
        ' pdftotext with - writes the text to standard output. Runs of whitespace are collapsed so
        ' that line breaks on the page cannot break the Contains checks.
        Dim texto = Regex.Replace(Executar("pdftotext", """" & pdf & """ -"), "\s+", " ")
        Assert.Contains("Documento Auxiliar da Nota Fiscal de Consumidor Eletrônica", texto)
        ' The key is printed as eleven groups of four digits separated by spaces.
        Assert.Contains(String.Join(" ", Regex.Matches(nota.Chave, "\d{4}").Cast(Of Match).Select(Function(m) m.Value)), texto)
        Assert.Contains("Valor a Pagar R$: 51,00", texto)
        Assert.Contains("Troco R$: 9,00", texto)
        Assert.Contains(autorizada.nProt, texto)

        ' A procNFe path that does not exist makes Impressao return False.
        Assert.False(imprimir.Impressao(pasta & "\Aprovados\nao-existe-procNFe.xml", FILA))
    End Sub

    ''' <summary>
    ''' Returns the program's standard output decoded as UTF-8; standard error is read and
    ''' discarded.
    ''' </summary>
    Private Function Executar(ByVal programa As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim saida = p.StandardOutput.ReadToEnd()
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return saida
    End Function
End Class
