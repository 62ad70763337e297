Imports System.Xml.Schema
Imports Microsoft.VisualBasic
''' <summary>
''' Classe para executar o metodo de status do equipamento.
''' </summary>
<ComClass()> _
Public Class SatStatusQuery

    Private _Retorno As RETORNO_STATUS
    Public Property RETORNO As RETORNO_STATUS
        Get
            Return _Retorno
        End Get
        Set(ByVal value As RETORNO_STATUS)
            _Retorno = value
        End Set
    End Property
    ''' <summary>
    ''' Retorna os diagnósticos do produto SAT através do método:
    ''' </summary>
    ''' <param name="sessao">
    ''' Número da sessão (Deve ser um número único de 32 bits)
    ''' </param>
    ''' <returns>
    ''' Retorna os diagnósticos do produto SAT através do método:
    ''' </returns>
    Public Function ConsultarSAT(Optional ByVal sessao As Integer = 0) As Boolean
        Try
            Dim rand As New Random()
            ' A session of 0 is replaced by a random value from 0 to 999998.
            If sessao = 0 Then
                sessao = rand.Next(999999)
            End If
            RETORNO = New RETORNO_STATUS
            ' True only means the call and the parse completed. The device's own result is in
            ' RETORNO.
            RETORNO = RetornoStatus(Runtime.InteropServices.Marshal.PtrToStringAnsi(TelmeTo.SAT.SATfuncaoDll.ConsultarSAT(sessao)))
            Return True
        Catch ex As Exception
            ' On an exception, the error text goes to mensagem and the result is False.
            RETORNO.mensagem = ex.Message
            Return False
        End Try
    End Function

End Class
