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

    ' Closes every form a test left open, so the next test starts from the login again.
    Public Sub Fechar_Telas()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub
End Module
