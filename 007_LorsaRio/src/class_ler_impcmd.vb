Imports System.IO
Public Class class_ler_impcmd


    ''' <summary>
    ''' With no return type the String array comes back as Object.
    ''' </summary>
    Public Shared Function lerIMPCMD(ByVal vIMPCMD As String, ByVal delimitador As String)


        'abre o arquivo separado por virgulas exemplo (IMPCMD.txt)
        Dim meuArquivo As StreamReader = File.OpenText(vIMPCMD)

        ' usar o o metodo split para converter em array o arquivo de texto 
        '(terminado de ler assim que for convertido)
        Dim delimita() As String

        ' Line breaks are not separators, so they stay inside the pieces.
        delimita = Split(meuArquivo.ReadToEnd(), delimitador)

        'fecha o arquivo
        meuArquivo.Close()

        Return delimita
    End Function
End Class
