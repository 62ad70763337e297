''' <summary>
''' Reply to a number-range voiding request (retInutNFe).
''' </summary>
Public Class TELVARIX_RETORNOINUTILIZA
    ''' <summary>
    ''' Every field starts as "", so a caller reading one that was never assigned gets an empty
    ''' string instead of Nothing and can compare or Trim it directly.
    ''' </summary>
    Public Property cStat() As String = ""
    Public Property xMotivo() As String = ""
    Public Property dhRecbto() As String = ""
    Public Property verAplic() As String = ""
    Public Property tpAmb() As String = ""
    Public Property cUF() As String = ""
    Public Property nProt() As String = ""
    Public Property ano() As String = ""
    Public Property CNPJ() As String = ""
    Public Property modelo() As String = ""
    Public Property serie() As String = ""
    Public Property nNFIni() As String = ""
    Public Property nNFFin() As String = ""
    Public Property ID() As String = ""
End Class
