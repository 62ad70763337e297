' Reads a saved sale-response file from disk and parses it into a RETORNO_ENVIADADOS, which is
' both kept in RETORNO and returned. A missing file or any exception still returns a result
' object, with the reason placed in codigoAlerta.
Imports System.Xml.Schema
Imports Microsoft.VisualBasic
<ComClass()> _
Public Class LeXMLRetornoDadosVenda

    Private _Retorno As RETORNO_ENVIADADOS
    Public Property RETORNO As RETORNO_ENVIADADOS
        Get
            Return _Retorno
        End Get
        Set(ByVal value As RETORNO_ENVIADADOS)
            _Retorno = value
        End Set
    End Property

    Function xmlRetornoDadosVenda(ByVal CaminhoXml As String) As RETORNO_ENVIADADOS
        Try
            Dim Reader As System.IO.StreamReader = Nothing
            Dim arq As String
            If VerificaFile(CaminhoXml) = True Then
                Reader = System.IO.File.OpenText(CaminhoXml)
                arq = Reader.ReadToEnd
                Reader.Close()
                Reader = Nothing
                RETORNO = New RETORNO_ENVIADADOS
                RETORNO = RetornoEnviaDados(arq)
                Return RETORNO
            Else
                RETORNO = New RETORNO_ENVIADADOS
                RETORNO.codigoAlerta = "Arquivo não localizado"
                Return RETORNO
            End If
        Catch ex As Exception
            ' RETORNO can still be Nothing if reading fails on the first call. On a reused
            ' instance it keeps the previous result, and only codigoAlerta is overwritten.
            If RETORNO Is Nothing Then RETORNO = New RETORNO_ENVIADADOS
            RETORNO.codigoAlerta = ex.Message
            Return RETORNO
        End Try

    End Function



End Class
