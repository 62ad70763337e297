''' <summary>
''' Result of a local job (signing, merging a note with its protocol): status, reason and, where
''' one was made, the XML text.
''' </summary>
Public Class TELVARIX_RETORNOGENERICO
    Public Property cStat() As String = ""
    Public Property xMotivo() As String = ""
    Public Property ArqXml() As String = ""
End Class
