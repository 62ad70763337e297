Imports System.Xml
Imports System.Xml.Schema
Imports Microsoft.VisualBasic
''' <summary>
''' Classe para executar o metodo de Cancelamento de ultimo cupom fiscal enviado ao SAT.
''' </summary>
<ComClass()> _
Public Class CancelaUltimaVenda

    Private _Retorno As RETORNO_CANCELAMENTO
    Public Property RETORNO As RETORNO_CANCELAMENTO
        Get
            Return _Retorno
        End Get
        Set(ByVal value As RETORNO_CANCELAMENTO)
            _Retorno = value
        End Set
    End Property
    ''' <summary>
    ''' Solcita ao SAT que cancele a ultima venda feita pelo ponto de venda.
    ''' </summary>
    ''' <param name="cod_Ativacao">
    ''' Cód de 8. dígitos (Caracteres entre 0-9)que é definido pela empresa desenvolvedora e é utilizado para ativar o S@T.
    ''' </param>
    ''' <param name="CNPJSoftHouse">
    ''' CNPJ FORMATADO de 18 caracteres obrigatoriamente formatado com a pontuação adequada. Ex.: "99.999.999/9999-99 da SOFT
    ''' </param>
    ''' <param name="Assinatura">
    ''' Assinatura virtual a ser gerada pela empresa desenvolvedora do S@T do código de ativação.
    ''' </param>
    ''' <param name="numeroCaixa">
    ''' Any string that can be used by the integrator to identify the sender of the operation. For example IP address and port number.
    ''' </param>
    ''' <param name="CPFCNPJDestinatario">
    ''' CNPJ do proprietário cadastrado no SAT (Software Básico do SAT); ou CPF da pessoa (contribuinte ou não) à qual a Nota Fiscal será destinada; ou uma string vazia (""), se não interessar a identificação do destinatário ou do adquirente
    ''' </param>
    ''' <param name="SalvarXMLAutorizadoEm">
    ''' Diretório completo onde o arquivo será salvo. Ex.: "C:\xml\". Não é necessário colocar a "\" ao final do diretório.
    ''' </param>
    ''' <param name="sessao">
    ''' Número da sessão (Deve ser um número único de 32 bits)
    ''' </param>
    Function CancelarUltimaVenda(ByVal cod_Ativacao As String, ByVal CNPJSoftHouse As String, ByVal Assinatura As String, ByVal numeroCaixa As String, ByVal CPFCNPJDestinatario As String, ByVal SalvarXMLAutorizadoEm As String, Optional ByVal sessao As Integer = 0) As Boolean
        Try
            Dim rand As New Random()
            ' A non-blank folder always ends in "\", so the file name can simply be appended. For
            ' example "C:\xml" becomes "C:\xml\". A blank folder means nothing is saved.
            If Trim(SalvarXMLAutorizadoEm) <> "" Then
                If Right(SalvarXMLAutorizadoEm, 1) <> "\" Then
                    SalvarXMLAutorizadoEm = SalvarXMLAutorizadoEm & "\"
                End If
            End If
            RETORNO = New RETORNO_CANCELAMENTO
            Dim SessaoConsultaStatus As Integer = rand.Next(999999)
            Dim collStatus As ConsultarStatusOperacional = New ConsultarStatusOperacional()
            ' The operational status supplies the key of the last CFe sent. The cancel key and the
            ' chCanc attribute are both built from that key.
            Call collStatus.StatusOperacional(cod_Ativacao, SessaoConsultaStatus)
            ' Cancellation is attempted only when the status query returns code "10000". Any other
            ' status code and message are copied into RETORNO, and the method still returns True,
            ' so callers must check codigoRetorno.
            If collStatus.RETORNO.codigoRetorno = "10000" Then
                Dim chaveCanc As String = "CFe" & collStatus.RETORNO.ultimoCFeSAT.Trim
                ' The cancel XML is assembled as plain text. The emit, total and infAdic elements
                ' are always sent empty.
                Dim dadosCanc As String = "<?xml version=""1.0"" encoding=""UTF-8"" ?><CFeCanc><infCFe chCanc=""CFe" & collStatus.RETORNO.ultimoCFeSAT.Trim & """><ide><CNPJ>" & CNPJSoftHouse & "</CNPJ><signAC>" & Assinatura & "</signAC><numeroCaixa>" & numeroCaixa & "</numeroCaixa></ide><emit />"
                If CPFCNPJDestinatario.Trim <> "" Then
                    dadosCanc = dadosCanc & "<dest>"
                    ' A value longer than 11 characters, ignoring spaces and punctuation, is sent as
                    ' CNPJ, otherwise as CPF. For example "12345678901" (11) goes as CPF, and an
                    ' 18-character formatted CNPJ goes as CNPJ.
                    If Len(Replace(Replace(Replace(CPFCNPJDestinatario.Trim, ".", ""), "-", ""), "/", "")) > 11 Then
                        dadosCanc = dadosCanc & "<CNPJ>" & CPFCNPJDestinatario.Trim & "</CNPJ>"
                    Else
                        dadosCanc = dadosCanc & "<CPF>" & CPFCNPJDestinatario.Trim & "</CPF>"
                    End If
                    dadosCanc = dadosCanc & "</dest>"
                Else
                    dadosCanc = dadosCanc & "<dest />"
                End If
                dadosCanc = dadosCanc & "<total /><infAdic /></infCFe></CFeCanc>"
                ' A session of 0 is replaced by a random value from 0 to 999998.
                If sessao = 0 Then
                    sessao = rand.Next(999999)
                End If
                ' The device returns a pointer to an ANSI string. That string is parsed into
                ' RETORNO.
                RETORNO = RetornoCancelamento(Runtime.InteropServices.Marshal.PtrToStringAnsi(TelmeTo.SAT.SATfuncaoDll.CancelarUltimaVenda(sessao, cod_Ativacao, chaveCanc, dadosCanc)))
                ' The XML is saved only for return code "07000", as the folder plus chaveConsulta
                ' plus "_CANCELAMENTO.xml".
                If Trim(RETORNO.codigoRetorno) = "07000" Then
                    If Trim(SalvarXMLAutorizadoEm) <> "" Then
                        GravarXML(SalvarXMLAutorizadoEm & RETORNO.chaveConsulta & "_CANCELAMENTO.xml", RETORNO.XML.Trim)
                    End If
                End If
                ' True means the device call completed, not that the sale was cancelled.
                Return True
            Else
                RETORNO.codigoRetorno = collStatus.RETORNO.codigoRetorno
                RETORNO.mensagem = collStatus.RETORNO.mensagem
                Return True
            End If
        Catch ex As Exception
            ' On an exception, the error text goes to mensagem and the result is False.
            RETORNO.mensagem = ex.Message
            Return False
        End Try
    End Function

End Class
