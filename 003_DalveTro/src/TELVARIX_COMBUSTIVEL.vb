''' <summary>
''' Plain holder for the fuel group (comb) of a product, already formatted by
''' TELVARIX_GERAXML.TELVARIX_Produto_Combustivel.
''' </summary>
Public Class TELVARIX_COMBUSTIVEL
    Public Property cProdANP() As String = ""
    Public Property pMixGN() As String = ""
    Public Property CODIF() As String = ""
    Public Property qTemp() As String = ""
    Public Property UFCons() As String = ""
    Public Property qBCProd() As String = ""
    Public Property vAliqProd() As String = ""
    Public Property vCIDE() As String = ""
End Class
