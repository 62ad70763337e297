''' <summary>
''' Reply to a batch sent for authorisation (retEnviNFe): nRec is the receipt number the batch
''' result is later fetched with.
''' </summary>
Public Class TELVARIX_RETORNORECEPCAO
    Public Property cStat() As String = ""
    Public Property xMotivo() As String = ""
    Public Property dhRecbto() As String = ""
    Public Property tpAmb() As String = ""
    Public Property verAplic() As String = ""
    Public Property cUF() As String = ""
    Public Property nRec() As String = ""
    Public Property tMed() As String = ""
    Public Property ChaveNFe() As String = ""
End Class
