Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

' Shared by the tests of the accounts, customers, suppliers and management jobs: each test
' starts from a fresh database and ends with every screen closed; a user's typing (focus leaves the
' field, so the code's LostFocus runs), clicks on grid cells, and the default printer, a queue of the
' printer stand-in (stubs/Printers) whose pages are read back as text.
Public MustInherit Class TelaDeContas
    Inherits TesteDoPrograma

    Protected Const Impressora As String = Fila_Padrao
    Private Shared ReadOnly Impressoes As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")
    Private Shared filaPronta As Boolean

    ' Types the text into the field and leaves it, as the Tab key does.
    Protected Shared Sub Digitar(ByVal campo As Control, ByVal texto As String)
        campo.Focus()
        campo.Text = texto
        campo.FindForm().SelectNextControl(campo, True, True, True, True)
        Application.DoEvents()
    End Sub

    ' A click on the content of a grid cell (or a double click of the mouse on it), which also makes it
    ' the current cell.
    Protected Shared Sub Clicar(ByVal grade As DataGridView, ByVal coluna As Integer, ByVal linha As Integer, Optional ByVal duasVezes As Boolean = False)
        If duasVezes Then
            Clique_Duplo(grade, coluna, linha)
            Return
        End If
        grade.CurrentCell = grade(coluna, linha)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(coluna, linha)})
        Application.DoEvents()
    End Sub

    ' The click of a button the designer hides (Visible = False), which a user cannot reach.
    Protected Shared Sub Clicar_Oculto(ByVal botao As Button)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(botao, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' The text of a column of the grid, one item a row.
    Protected Shared Function Coluna(ByVal grade As DataGridView, ByVal indice As Integer) As String()
        Return grade.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(indice).Value)).ToArray()
    End Function

    ' The default printer of the program is this test queue; its pages are emptied first.
    Protected Shared Sub Impressora_Padrao()
        If Not filaPronta Then
            Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Impressoes & """ " & Impressora)
            filaPronta = True
        End If
        Usar_Impressora_Padrao()
        EsperarFila()
        For Each f In Directory.GetFiles(Path.Combine(Impressoes, Impressora), "*.pdf")
            File.Delete(f)
        Next
    End Sub

    ' The text of each page the default printer got, in job order, runs of blanks made one, once the
    ' stand-in has written the pages expected.
    Protected Shared Function Impressos(Optional ByVal quantos As Integer = 1) As List(Of String)
        Dim limite = Date.Now.AddSeconds(60)
        Do While Directory.GetFiles(Path.Combine(Impressoes, Impressora), "*.pdf").Length < quantos AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
        EsperarFila()
        Return Directory.GetFiles(Path.Combine(Impressoes, Impressora), "*.pdf").
            OrderBy(Function(f) CInt(Regex.Match(Path.GetFileName(f), "job_(\d+)").Groups(1).Value)).
            Select(Function(f) Regex.Replace(Executar("pdftotext", "-layout """ & f & """ -"), "[ \t]+", " ")).ToList()
    End Function

    Private Shared Sub EsperarFila()
        Dim limite = Date.Now.AddSeconds(60)
        Do While Executar("lpstat", "-o " & Impressora) <> "" AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Private Shared Function Executar(ByVal programa As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim saida = p.StandardOutput.ReadToEnd()
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return saida.Trim()
    End Function
End Class
