''' <summary>
''' One event reply (retEvento / retEnvEvento) as plain strings. cStat starts empty because
''' Util.RetornoEvento trims it before any reply has set it.
''' </summary>
Public Class TELVARIX_RETORNOEVENTO
    Public Property cStat() As String = ""
    Public Property xMotivo() As String = ""
    Public Property chNFe() As String = ""
    Public Property tpAmb() As String = ""
    Public Property verAplic() As String = ""
    Public Property cUF() As String = ""
    Public Property tpEvento() As String = ""
    Public Property xEvento() As String = ""
    Public Property nSeqEvento() As String = ""
    Public Property CNPJDest() As String = ""
    Public Property emailDest() As String = ""
    Public Property dhRegEvento() As String = ""
    Public Property nProt() As String = ""
    Public Property ChaveEvento() As String = ""
End Class
