' Sends a sale XML through the SAT library or, in check mode, re-reads an earlier confirmation,
' and leaves the parsed result in RETORNO. In normal mode the file at CaminhoXml is read and
' passed with a session number and the activation code to the native EnviarDadosVenda. The ANSI
' reply is parsed by RetornoEnviaDados, and the authorized XML and the raw reply are then written
' to the given folders. Failures are reported through RETORNO.codigoAlerta and a False return.
Imports TelmeTo.TELVARIX_DIVERSOS
Imports TelmeTo.TELVARIX_ChecarXML
Imports TelmeTo.SAT.SATfuncaoDll
Imports System.Runtime.InteropServices
Imports System.IO

<Microsoft.VisualBasic.ComClass()> Public Class SalesDataSender

  Private _Retorno As RETORNO_ENVIADADOS
  Public Property RETORNO() As TelmeTo.RETORNO_ENVIADADOS
    Get
      Return _Retorno
    End Get
    Set(ByVal value As TelmeTo.RETORNO_ENVIADADOS)
      _Retorno = value
    End Set
  End Property

  Public Function EnviarDadosVenda(ByVal cod_Ativacao As String, ByVal CaminhoXml As String, ByVal SalvarXMLAutorizadoEm As String, Optional ByVal sessao As Integer = 0, Optional ByVal PastaConfirmacao As String = "", Optional ByVal xmlArquivoChecar As String = "") As Boolean

    ' Both folders are later joined directly to file names, so a trailing backslash is appended
    ' when it is missing.
    If Trim(SalvarXMLAutorizadoEm) <> "" Then
      If Right(SalvarXMLAutorizadoEm, 1) <> "\" Then SalvarXMLAutorizadoEm = SalvarXMLAutorizadoEm & "\"
    End If
    If Trim(PastaConfirmacao) <> "" Then If Right(PastaConfirmacao, 1) <> "\" Then PastaConfirmacao = PastaConfirmacao & "\"

    Dim arquivo As StreamReader = Nothing

    Try
      Me.RETORNO = New RETORNO_ENVIADADOS
      If xmlArquivoChecar.Trim <> "" Then
        ' **********************************************************************'
        ' Quando indica o nome do arquivo Deve LER OS DADOS E NÃO ENVIAR NADA    '
        ' USADO QNDO FOI FEITO A IMPRESSÃO/ENVIO CERTO E DEVE-SE SOMENTE CHECAR    '
        ' **********************************************************************'
        If TELVARIX_DIVERSOS.VerificaFile(PastaConfirmacao & xmlArquivoChecar) Then
          Dim Check As New LeXMLRetornoDadosVenda
          Me.RETORNO = Check.xmlRetornoDadosVenda(PastaConfirmacao & xmlArquivoChecar)
          ' The saved copy is named after the parsed chaveConsulta, the same naming used in normal
          ' mode.
          If Trim(SalvarXMLAutorizadoEm) <> "" Then TELVARIX_DIVERSOS.GravarXML(SalvarXMLAutorizadoEm & Me.RETORNO.chaveConsulta & ".xml", Me.RETORNO.xml.Trim)
          Return True
        Else
          Me.RETORNO.codigoAlerta = "Arquivo não localizado"
          Return False
        End If
      End If

      If TELVARIX_DIVERSOS.VerificaFile(CaminhoXml) Then
        arquivo = File.OpenText(CaminhoXml)
        Dim dadosVenda As String = arquivo.ReadToEnd
        Dim r As New System.Random
        ' A zero session becomes a random value from 0 to 999998. The reply's numeroSessao later
        ' names the confirmation file.
        If sessao = 0 Then sessao = r.Next(999999)
        Me.RETORNO = TELVARIX_DIVERSOS.RetornoEnviaDados(Marshal.PtrToStringAnsi(SAT.SATfuncaoDll.EnviarDadosVenda(sessao, cod_Ativacao, dadosVenda.Trim)))
        arquivo.Close()
        If Me.RETORNO.xml.Trim <> "" Then
          If Trim(SalvarXMLAutorizadoEm) <> "" Then
            TELVARIX_DIVERSOS.GravarXML(SalvarXMLAutorizadoEm & Me.RETORNO.chaveConsulta & ".xml", Me.RETORNO.xml.Trim)
            ' The confirmation file holds the whole raw reply. It is written only when
            ' SalvarXMLAutorizadoEm is also set, because it sits inside that check.
            If PastaConfirmacao.Trim <> "" Then TELVARIX_DIVERSOS.GravarXML(PastaConfirmacao & Me.RETORNO.numeroSessao & "-Confirmado.txt", Me.RETORNO.Retorno.Trim)
          End If
        End If
        ' True is returned whenever the native call completes, even when codigoRetorno is not
        ' "06000" and xml is empty, so callers must inspect RETORNO.
        Return True
      Else
        Me.RETORNO.codigoAlerta = "Arquivo não localizado"
        If arquivo IsNot Nothing Then arquivo.Close()
        Return False
      End If
    Catch ex As Exception
      Me.RETORNO.codigoAlerta = ex.Message
      ' The reader is closed here too, because an exception from the native call or the parser
      ' skips the Close in the try block.
      If arquivo IsNot Nothing Then arquivo.Close()
      Return False
    End Try

  End Function

End Class
