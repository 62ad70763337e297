Imports System.Xml
Imports System.Xml.Schema
Imports Microsoft.VisualBasic
''' <summary>
''' Classe para executar o metodo aquisição dos logs de funcionamento do SAT.
''' </summary>
<ComClass()> _
Public Class LogExtractor
    Private _Retorno As RETORNO_EXTRAIRDADOS
    Public Property RETORNO As RETORNO_EXTRAIRDADOS
        Get
            Return _Retorno
        End Get
        Set(ByVal value As RETORNO_EXTRAIRDADOS)
            _Retorno = value
        End Set
    End Property
    ''' <summary>
    ''' Solicita ao SAT os logs de funcionamento do equipamento.
    ''' </summary>
    ''' <param name="cod_ativacao">
    ''' Cód de 8. dígitos (Caracteres entre 0-9)que é definido pela empresa desenvolvedora e é utilizado para ativar o S@T.
    ''' </param>
    ''' <param name="sessao">
    ''' Número da sessão (Deve ser um número único de 32 bits)
    ''' </param>
    ''' <param name="SalvarEM">
    ''' Diretório onde será salvo o XML caso informado.
    ''' </param>
    ''' <returns>
    ''' Retorna um sucesso da captura dos logs do SAT.
    ''' </returns>
    Function ExtrairLogs(ByVal cod_ativacao As String, Optional ByVal sessao As Integer = 0, Optional ByVal SalvarEM As String = "") As String
        Try
            Dim rand As New Random()
            ' A session of 0 is replaced by a random value from 0 to 999998.
            If sessao = 0 Then
                sessao = rand.Next(999999)
            End If
            ' A non-blank folder always ends in "\". A blank folder means the log is not saved.
            If Trim(SalvarEM) <> "" Then
                If Right(SalvarEM, 1) <> "\" Then
                    SalvarEM = SalvarEM & "\"
                End If
            End If
            RETORNO = New RETORNO_EXTRAIRDADOS
            RETORNO = RetornoExtrairDados(Runtime.InteropServices.Marshal.PtrToStringAnsi(TelmeTo.SAT.SATfuncaoDll.ExtrairLogs(sessao, cod_ativacao)))
            If Trim(SalvarEM) <> "" Then
                ' The file name is the current date and time in current-culture format with "/"
                ' and ":" removed. Two extractions within the same second write to the same file.
                GravarXML(SalvarEM & Replace(Replace(Date.Now, "/", ""), ":", "") & ".txt", RETORNO.Log)
            End If
            ' True converts to the text "True", because the function returns String.
            Return True
        Catch ex As Exception
            RETORNO.mensagem = ex.Message
            Return False
        End Try
    End Function


End Class
