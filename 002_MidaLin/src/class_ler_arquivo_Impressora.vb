''' <summary>
''' Reads the whole file at vCaminho_Caixa and returns it split on delimitador, closing the reader
''' even if reading throws.
''' </summary>
Public Class class_ler_arquivo_Impressora
    Public Shared Function lerArquivoCaixa(ByVal vCaminho_Caixa As String, ByVal delimitador As String)
        Dim arquivo As System.IO.StreamReader
        Dim text As String
        arquivo = System.IO.File.OpenText(vCaminho_Caixa)
        Try
            text = arquivo.ReadToEnd()
        Finally
            arquivo.Close()
        End Try

        Return Split(text, delimitador)
    End Function
End Class
