' Queries operational status through the SAT library's native ConsultarStatusOperacional call,
' reads the returned pointer as an ANSI string, and parses its pipe-separated fields with
' RetornoConsultarStatusOperacional into RETORNO, which callers inspect after StatusOperacional
' returns.
Imports TelmeTo.TELVARIX_DIVERSOS
Imports TelmeTo.SAT.SATfuncaoDll
Imports System.Runtime.InteropServices

<Microsoft.VisualBasic.ComClass()> Public Class ConsultarStatusOperacional


  Private _Retorno As RETORNO_ConsultarStatusOperacional
  Public Property RETORNO() As TelmeTo.RETORNO_ConsultarStatusOperacional
    Get
      Return _Retorno
    End Get
    Set(ByVal value As TelmeTo.RETORNO_ConsultarStatusOperacional)
      _Retorno = value
    End Set
  End Property
  Public Function StatusOperacional(ByVal codigoAtivacao As String, Optional ByVal sessao As Integer = 0) As String
    Try

      Dim r As New System.Random

      ' A session of zero is replaced by a random value from 0 to 999998.
      If sessao = 0 Then sessao = r.Next(999999)
      Me.RETORNO = New TelmeTo.RETORNO_ConsultarStatusOperacional
      Me.RETORNO = TELVARIX_DIVERSOS.RetornoConsultarStatusOperacional(Marshal.PtrToStringAnsi(SAT.SATfuncaoDll.ConsultarStatusOperacional(sessao, codigoAtivacao)))

      Return True
    Catch ex As Exception
      Me.RETORNO.mensagem = ex.Message
      Return False
    End Try
  End Function

End Class
