Imports System.Globalization
Imports System.Threading
Imports MidaLin

' MidaLin as a user starts it: the login form the program starts with (its default instance, as the
' program's own code reaches every form), then the menu. Shared by the job tests.
Friend Module Programa
    Public ReadOnly Property Forms As MidaLin.My.MyProject.MyForms
        Get
            Return MidaLin.My.MyProject.Forms
        End Get
    End Property

    ' Shows the login as the program does at its start and enters with the given user and password.
    Public Function Entrar(ByVal usuario As String, ByVal senha As String) As frm_cad_acesso
        ' The program runs in Brazilian Portuguese (the start sets LANG=pt_BR.UTF-8); the message boxes
        ' are answered on the thread that shows the forms.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        Dialogs.Reset()
        Dim login = Forms.frm_cad_acesso
        login.Show()
        login.txt_usuario.Text = usuario
        login.txt_senha.Text = senha
        login.bt_entrar.PerformClick()
        Application.DoEvents()
        Return login
    End Function

    ' A company already set up, its contract read and its backup folder chosen, so the menu opens
    ' without the first-run screens.
    Public Sub Empresa_Cadastrada()
        Env.Sql("update empresa set razao_social = 'Restaurante Teste', cnpj = '11222333000181', contrato_lido = 'S', local_backup = 'backup'")
    End Sub

    ' The menu, after the code's own master login on a company already set up.
    Public Function Menu_do_Master() As frm_menu
        Empresa_Cadastrada()
        Entrar("MASTER10", "MASTER11")
        Return Forms.frm_menu
    End Function

    ' The program's default printer in the tests: the printer stand-in's queue "Padrao", as the start
    ' script makes it. Mono takes the default printer from PRINTER when it lists the printers, so each
    ' test class that prints chooses it again.
    Public Const Fila_Padrao As String = "Padrao"

    Public Sub Usar_Impressora_Padrao()
        Environment.SetEnvironmentVariable("PRINTER", Fila_Padrao)
        Dim impressoras = Drawing.Printing.PrinterSettings.InstalledPrinters
    End Sub

    ' The mail server stand-in (stubs/Smtp; scripts/setup prepares its host name and certificate) on the
    ' port the code sends to, keeping each message in the folder, emptied first; another test run may
    ' hold the port for a moment.
    Public Function Servidor_de_Email(ByVal pasta As String) As Smtp.ServidorSmtp
        If IO.Directory.Exists(pasta) Then IO.Directory.Delete(pasta, True)
        Dim servidor As New Smtp.ServidorSmtp(587, pasta, Smtp.ServidorSmtp.CarregarCertificado(Smtp.ServidorSmtp.CertificadoPadrao))
        Dim limite = Date.Now.AddSeconds(60)
        Do
            Try
                servidor.Iniciar()
                Return servidor
            Catch ex As Net.Sockets.SocketException When Date.Now < limite
                Threading.Thread.Sleep(500)
            End Try
        Loop
    End Function

    ' Closes every form a test left open and drops the program's default form instances (a form the
    ' code closed after showing it as a dialog stays hidden, and Mono refuses to make it an MDI child
    ' afterwards), so the next test starts from the login again, as a new run of the program. The
    ' program's timers are stopped too: the cashier's form does not dispose its own, which would go
    ' on ticking in later message loops and replace the shared recordsets there.
    Public Sub Fechar_Telas()
        Dim flags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each campo In Forms.GetType().GetFields(flags)
            If GetType(Form).IsAssignableFrom(campo.FieldType) Then DirectCast(campo.GetValue(Forms), Form)?.Dispose()
        Next
        Dim filas = DirectCast(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").
            GetField("MessageQueues", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Collections.Hashtable)
        For Each fila In filas.Values
            Dim timers = DirectCast(fila.GetType().GetField("timer_list", flags).GetValue(fila), Collections.ArrayList)
            For Each t As Windows.Forms.Timer In timers.ToArray()
                Dim tick = DirectCast(GetType(Windows.Forms.Timer).GetField("Tick", flags).GetValue(t), EventHandler)
                If tick IsNot Nothing AndAlso tick.GetInvocationList().Any(Function(d) d.Method.DeclaringType.Assembly Is GetType(frm_menu).Assembly) Then t.Dispose()
            Next
        Next
        ' The fonts and drawings the screens left are released here, while no screen draws: libgdiplus'
        ' font release in the finalizer thread can corrupt memory when it meets a screen's drawing. The
        ' test settings' nursery holds a whole test's garbage, so no other collection comes in a test.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Module

' Each job test starts from a fresh database in the run folder and ends with every screen closed.
Public MustInherit Class TesteDoPrograma
    Implements IDisposable

    Protected Sub New()
        Env.Prepare()
        Env.FreshDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fechar_Telas()
    End Sub
End Class
