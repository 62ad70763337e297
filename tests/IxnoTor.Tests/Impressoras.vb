Imports System.IO
Imports System.Text.RegularExpressions

' The installed printers the tickets go to: queues of the CUPS PDF stand-in (stubs/Printers), whose pages
' are read back as text.
Public Module Impressoras
    Public ReadOnly Pasta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")
    Private prontas As Boolean

    ' Adds the queues once a run and empties them before each test.
    Public Sub Preparar(ParamArray filas As String())
        If Not prontas Then
            Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Pasta & """ " & String.Join(" ", filas))
            prontas = True
        End If
        EsperarFila()
        For Each f In Directory.GetFiles(Pasta, "*.pdf", SearchOption.AllDirectories)
            File.Delete(f)
        Next
    End Sub

    ' The text of each ticket the queue printed, in job order, with runs of blanks made one.
    Public Function Impressos(ByVal fila As String) As List(Of String)
        EsperarFila()
        Return Directory.GetFiles(Path.Combine(Pasta, fila), "*.pdf").
            OrderBy(Function(f) CInt(Regex.Match(Path.GetFileName(f), "job_(\d+)").Groups(1).Value)).
            Select(Function(f) String.Join(vbLf, Executar("pdftotext", "-layout """ & f & """ -").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
                Select(Function(l) Regex.Replace(l, "\s+", " ").Trim()).Where(Function(l) l <> ""))).ToList()
    End Function

    ' CUPS holds a job until cups-pdf has written its PDF.
    Private Sub EsperarFila()
        Dim limite = Date.Now.AddSeconds(60)
        Do While Executar("lpstat", "-o") <> "" AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Private Function Executar(ByVal programa As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim saida = p.StandardOutput.ReadToEnd()
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return saida.Trim()
    End Function
End Module
