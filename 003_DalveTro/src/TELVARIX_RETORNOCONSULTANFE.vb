''' <summary>
''' Reply to a query of one note by its access key (retConsSitNFe).
''' </summary>
Public Class TELVARIX_RETORNOCONSULTANFE
    Public Property cStat() As String = ""
    Public Property xMotivo() As String = ""
    Public Property DataConsulta() As String = ""
    Public Property ChaveNFe() As String = ""
    Public Property tpAmb() As String = ""
    Public Property verAplic() As String = ""
    Public Property cUF() As String = ""
    Public Property nProt() As String = ""
End Class
