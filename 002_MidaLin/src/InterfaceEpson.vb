''' <summary>
''' Funções da biblioteca da impressora fiscal Epson (InterfaceEpson.dll) que mod_imprimir_m266a
''' chama para emitir o cupom fiscal (ECF). Cada função devolve 0 em caso de sucesso. As strings
''' passadas ByVal são áreas que a biblioteca pode preencher (estado e subtotal).
''' </summary>
Module InterfaceEpson
    Public Declare Function EPSON_Serial_Abrir_Porta Lib "InterfaceEpson.dll" (ByVal dwVelocidade As Integer, ByVal wPorta As Integer) As Integer
    Public Declare Function EPSON_Fiscal_Abrir_Cupom Lib "InterfaceEpson.dll" (ByVal pszCNPJ As String, ByVal pszRazaoSocial As String, ByVal pszEndereco1 As String, ByVal pszEndereco2 As String, ByVal dwPosicao As Integer) As Integer
    Public Declare Function EPSON_Fiscal_Vender_Item Lib "InterfaceEpson.dll" (ByVal pszAliquota As String, ByVal pszDescricao As String, ByVal pszCodigo As String, ByVal dwCasasDecimaisQuantidade As Integer, ByVal pszUnidade As String, ByVal pszQuantidade As String, ByVal dwDesconto As Integer, ByVal pszCodigoTributacao As String, ByVal dwLinhas As Integer) As Integer
    Public Declare Function EPSON_Fiscal_Obter_SubTotal Lib "InterfaceEpson.dll" (ByVal pszSubTotal As String) As Integer
    Public Declare Function EPSON_Fiscal_Pagamento Lib "InterfaceEpson.dll" (ByVal pszNumeroPagamento As String, ByVal pszValor As String, ByVal dwCasasDecimais As Integer, ByVal pszDescricao1 As String, ByVal pszDescricao2 As String) As Integer
    Public Declare Function EPSON_Fiscal_Imprimir_Mensagem Lib "InterfaceEpson.dll" (ByVal pszLinha1 As String, ByVal pszLinha2 As String, ByVal pszLinha3 As String, ByVal pszLinha4 As String, ByVal pszLinha5 As String, ByVal pszLinha6 As String, ByVal pszLinha7 As String, ByVal pszLinha8 As String) As Integer
    Public Declare Function EPSON_Fiscal_Fechar_Cupom Lib "InterfaceEpson.dll" (ByVal bCortarPapel As Integer, ByVal bAdicional As Integer) As Integer
    Public Declare Function EPSON_Obter_Estado_ImpressoraEX Lib "InterfaceEpson.dll" (ByVal pszEstadoImpressora As String, ByVal pszEstadoFiscal As String, ByVal pszRetornoComando As String, ByVal pszMsgErro As String) As Integer
End Module
