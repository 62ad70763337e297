Imports System.Xml
Imports System.Xml.Schema
Imports Microsoft.VisualBasic
''' <summary>
''' Classe para executar o metodo de consulta de sessão anterior da utima venda feita.
''' </summary>
<ComClass()> _
Public Class SessionNumberQuery

    Private _Retorno As RETORNO_ENVIADADOS
    Public Property RETORNO As RETORNO_ENVIADADOS
        Get
            Return _Retorno
        End Get
        Set(ByVal value As RETORNO_ENVIADADOS)
            _Retorno = value
        End Set
    End Property

    ''' <summary>
    ''' Consulta no SAT o resultado do comando enviado na sessão informada.
    ''' </summary>
    ''' <param name="cod_Ativacao">
    ''' Cód de 8. dígitos (Caracteres entre 0-9)que é definido pela empresa desenvolvedora e é utilizado para ativar o S@T.
    ''' </param>
    ''' <param name="sessao_a_ser_consultada">
    ''' Número da sessão de envio do comando que deve ser consultado.
    ''' </param>
    ''' <param name="PastaConfirmacao">
    ''' Diretório completo onde o arquivo de confirmação será salvo. Ex.: "C:\xml\". 
    ''' </param>
    ''' <param name="sessao">
    ''' Número da sessão (Deve ser um número único de 32 bits)
    ''' </param>
    Public Function ConsultarNumeroSessao(ByVal cod_Ativacao As String, ByVal sessao_a_ser_consultada As String, Optional ByVal PastaConfirmacao As String = "", Optional ByVal sessao As Integer = 0) As String
        ' The Boolean results convert to the text "True" or "False", because the function returns
        ' String.
        Try
            Dim rand As New Random()
            If sessao = 0 Then
                sessao = rand.Next(999999)
            End If
            RETORNO = New RETORNO_ENVIADADOS
            ' A non-blank folder always ends in "\" so the file name can be appended. A blank
            ' folder means nothing is saved.
            If Trim(PastaConfirmacao) <> "" Then
                If Right(PastaConfirmacao, 1) <> "\" Then
                    PastaConfirmacao = PastaConfirmacao & "\"
                End If
            End If
            ' The queried session arrives as text. CInt throws on non-numeric input, and that path
            ' returns "False".
            RETORNO = RetornoConsultaSessao(Runtime.InteropServices.Marshal.PtrToStringAnsi(TelmeTo.SAT.SATfuncaoDll.ConsultarNumeroSessao(sessao, cod_Ativacao, CInt(sessao_a_ser_consultada))))
            ' An empty xml in the response saves nothing.
            If RETORNO.xml.Trim = "" Then
            Else
                If PastaConfirmacao.Trim <> "" Then
                    ' The file is named from the folder, numeroSessao and "-Confirmado.txt", and
                    ' it holds RETORNO.Retorno.
                    GravarXML(PastaConfirmacao & RETORNO.numeroSessao & "-Confirmado.txt", RETORNO.Retorno.Trim)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
