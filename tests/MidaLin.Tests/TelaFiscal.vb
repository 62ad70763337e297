Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

' What the fiscal, toolbar and Sobre tests share: a user's typing and clicks, and the printers,
' queues of the printer stand-in (stubs/Printers) whose pages are read back as text.
Public MustInherit Class TelaFiscal
    Inherits TesteDoPrograma

    Private Shared ReadOnly Saida As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printed")

    ' Types into a field and leaves it (its LostFocus runs), or only leaves it: as the Tab key does, or,
    ' where the screen cannot take the focus, by raising the field's LostFocus.
    Protected Shared Sub Digitar(campo As Control, texto As String)
        campo.Focus()
        campo.Text = texto
        Sair(campo)
    End Sub

    Protected Shared Sub Sair(campo As Control)
        If campo.Focused Then
            campo.FindForm().SelectNextControl(campo, True, True, True, True)
            Application.DoEvents()
            If Not campo.Focused Then Return
        End If
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {EventArgs.Empty})
    End Sub

    ' A double click of the mouse on a grid cell, which also makes it the current cell.
    Protected Shared Sub Clicar_Duas_Vezes(grade As DataGridView, coluna As Integer, linha As Integer)
        Clique_Duplo(grade, coluna, linha)
    End Sub

    ' Opens a modal screen and works in it as the user does, then closes it; what fails in it fails here.
    Protected Shared Sub Na_Tela(Of T As Form)(abrir As Action, acao As Action(Of T))
        Dim falha As Exception = Nothing
        Dialogs.OnForm = Sub(f)
                             Try
                                 acao(DirectCast(f, T))
                             Catch ex As Exception
                                 falha = ex
                             Finally
                                 If f.Visible Then f.Close()
                             End Try
                         End Sub
        Try
            abrir()
        Finally
            Dialogs.OnForm = Nothing
        End Try
        If falha IsNot Nothing Then Throw New Exception(falha.Message, falha)
    End Sub

    ' Types the file's full name in Mono's open or save dialog and presses its Open / Save button.
    Protected Shared Sub Escolher_Arquivo(dialogo As Form, arquivo As String)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim dono As Object = Nothing
        Dim t = dialogo.GetType()
        Do While dono Is Nothing AndAlso t IsNot Nothing
            Dim campo = t.GetField("owner", flags)
            If campo IsNot Nothing Then dono = campo.GetValue(dialogo)
            t = t.BaseType
        Loop
        DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dono), ComboBox).Text = arquivo
        DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dono), Button).PerformClick()
    End Sub

    ' Answers an input box (the Visual Basic runtime's own form): the text typed, OK; or Cancel.
    Protected Shared Sub Responder(caixa As Form, texto As String)
        If texto Is Nothing Then
            caixa.DialogResult = DialogResult.Cancel
        Else
            Todos(caixa).OfType(Of TextBox)().First().Text = texto
            caixa.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ' The text of one column of a grid, one item a row.
    Protected Shared Function Coluna(grade As DataGridView, indice As Integer) As String()
        Return grade.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(indice).Value)).ToArray()
    End Function

    ' Makes the queue of an installed printer (its pages emptied first) and gives back its name.
    Protected Shared Function Impressora(nome As String) As String
        Fila(nome)
        Escolher_Padrao()
        Esvaziar(nome)
        Return nome
    End Function

    ' The program's default printer, emptied.
    Protected Shared Function Impressora_Padrao() As String
        Escolher_Padrao()
        Dim nome = New PrinterSettings().PrinterName
        Esvaziar(nome)
        Return nome
    End Function

    Private Shared Sub Escolher_Padrao()
        Fila(Fila_Padrao)
        Usar_Impressora_Padrao()
    End Sub

    Private Shared Sub Fila(nome As String)
        Executar("bash", """" & Path.Combine(Env.RepoRoot, "stubs", "Printers", "printers") & """ """ & Saida & """ " & nome)
    End Sub

    ' The text of each page the printer got, in job order, runs of blanks made one, once the stand-in
    ' has written the pages expected.
    Protected Shared Function Impressos(nome As String, quantos As Integer) As List(Of String)
        Dim limite = Date.Now.AddSeconds(60)
        Do While Directory.GetFiles(Pasta(nome), "*.pdf").Length < quantos AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
        EsperarFila(nome)
        Return Directory.GetFiles(Pasta(nome), "*.pdf").
            OrderBy(Function(f) CInt(Regex.Match(Path.GetFileName(f), "job_(\d+)").Groups(1).Value)).
            Select(Function(f) Regex.Replace(Executar("pdftotext", "-layout """ & f & """ -"), "[ \t]+", " ")).ToList()
    End Function

    Private Shared Sub Esvaziar(nome As String)
        EsperarFila(nome)
        For Each f In Directory.GetFiles(Pasta(nome), "*.pdf")
            File.Delete(f)
        Next
    End Sub

    ' The folder the stand-in's queue writes into (its cups-pdf setting).
    Private Shared Function Pasta(nome As String) As String
        Return File.ReadAllLines("/etc/cups/cups-pdf-" & nome & ".conf").First(Function(l) l.StartsWith("Out ")).Substring(4)
    End Function

    Private Shared Sub EsperarFila(nome As String)
        Dim limite = Date.Now.AddSeconds(60)
        Do While Executar("lpstat", "-o " & nome) <> "" AndAlso Date.Now < limite
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Protected Shared Function Executar(programa As String, argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim saida = p.StandardOutput.ReadToEnd()
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return saida.Trim()
    End Function
End Class
