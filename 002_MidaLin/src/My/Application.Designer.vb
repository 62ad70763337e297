Option Strict On
Option Explicit On

Namespace My

    ' A partida do programa (Application.myapp): o formulário principal é o login frm_cad_acesso.
    ' Depois de entrar, o login só se esconde e frm_menu encerra o programa com End; fechar o
    ' login (Sair, Esc) também encerra.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MidaLin.frm_cad_acesso
        End Sub

    End Class

End Namespace
