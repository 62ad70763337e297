''' <summary>
''' Plain holder for a referenced rural producer note (refNFP): either CNPJ or CPF is filled.
''' </summary>
Public Class TELVARIX_REF_PRODUTOR
    Public Property cUF() As String = ""
    Public Property AAMM() As String = ""
    Public Property CNPJ() As String = ""
    Public Property CPF() As String = ""
    Public Property IE() As String = ""
    Public Property [mod]() As String = ""
    Public Property serie() As String = ""
    Public Property nNF() As String = ""
End Class
