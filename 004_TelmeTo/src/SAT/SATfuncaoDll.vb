Imports System.Runtime.InteropServices

Namespace SAT

    ''' <summary>
    ''' As funções da DLL do fabricante do S@T. Cada uma devolve um ponteiro para a resposta do
    ''' equipamento em texto ANSI, campos separados por "|", lido com Marshal.PtrToStringAnsi.
    ''' Sob o Mono, o TelmeTo.dll.config mapeia "SAT.dll" para a biblioteca nativa que estiver ao
    ''' lado do programa.
    ''' </summary>
    <ComVisible(False)>
    Public Module SATfuncaoDll

        Public Declare Function EnviarDadosVenda Lib "SAT.dll" (ByVal numeroSessao As Integer, ByVal codigoDeAtivacao As String, ByVal dadosVenda As String) As IntPtr

        Public Declare Function CancelarUltimaVenda Lib "SAT.dll" (ByVal numeroSessao As Integer, ByVal codigoDeAtivacao As String, ByVal chave As String, ByVal dadosCancelamento As String) As IntPtr

        Public Declare Function ConsultarSAT Lib "SAT.dll" (ByVal numeroSessao As Integer) As IntPtr

        Public Declare Function ConsultarStatusOperacional Lib "SAT.dll" (ByVal numeroSessao As Integer, ByVal codigoDeAtivacao As String) As IntPtr

        Public Declare Function ExtrairLogs Lib "SAT.dll" (ByVal numeroSessao As Integer, ByVal codigoDeAtivacao As String) As IntPtr

        Public Declare Function ConsultarNumeroSessao Lib "SAT.dll" (ByVal numeroSessao As Integer, ByVal codigoDeAtivacao As String, ByVal cNumeroDeSessao As Integer) As IntPtr

    End Module

End Namespace
