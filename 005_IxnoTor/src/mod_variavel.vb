''' <summary>
''' Holds program-wide state as Public module fields: a SQL text buffer, reusable ADO recordsets,
''' and String and Double variables for the company, cash register, order, waiter, printer and
''' payment totals. Each value persists for the life of the program until something overwrites it,
''' so one routine can set a value that another reads later. Nothing in this module resets them.
''' </summary>
Module mod_variavel

    ''' <summary>
    ''' Single shared buffer for SQL text; assigning it replaces whatever statement was there
    ''' before.
    ''' </summary>
    Public sql As String


    ''' <summary>
    ''' Each recordset is created once by New and shared by every caller. A recordset still open
    ''' from one query has to be closed before it is opened with another, because ADO raises an
    ''' error otherwise.
    ''' </summary>
    Public TB As New ADODB.Recordset
    Public TB1 As New ADODB.Recordset
    Public TB2 As New ADODB.Recordset
    Public TB3 As New ADODB.Recordset
    Public TBPESQ As New ADODB.Recordset
    Public TBPESQ1 As New ADODB.Recordset
    Public TBProd As New ADODB.Recordset
    Public TBGarcom As New ADODB.Recordset

    Public vCaminho_Empresa As String
    Public vCaminho_Caixa As String

    Public vSaida_Impressora As String

    Public vLocal_Acesso As String
    Public vID_Empresa As String
    Public vRazao_Social_Emitente As String

    Public vPergunta As String
    Public vMensagem As String
    Public vPesquisa As String
    Public vPesquisa1 As String
    Public vPesquisa2 As String
    Public vComanda_Mesa As String
    Public vHora_Abertura As String
    Public vData_Abertura As String
    Public vIMPRESSORA_CAIXA As String
    Public vPorta_Saida As String
    Public vUsuario As String
    Public vOnde_Vou As String
    Public vPesquisa_Cliente_Fiado As String
    Public vNome_Cliente_Fiado As String
    Public vProx_CTREC As String
    Public vCODIGOCOMANDA As String
    Public vIDCODIGOCOMANDA As String
    Public vCODIGOMESA As String
    Public vIMPRIMIR_FP_VIA_CLIENTE As String

    Public vImprimirCUPOM As String
    Public iREtorno As String

    ''' <summary>
    ''' These switches are Strings rather than Booleans, so their meaning rests on the exact text
    ''' stored in them.
    ''' </summary>
    Public vMOSTRA_DINHEIRO As String
    Public VMOSTRA_CHEQUE As String
    Public VMOSTRA_CARTAO_DEBITO As String
    Public VMOSTRA_CARTAO_CREDITO As String
    Public VMOSTRA_TICKET As String
    Public VMOSTRA_SANGRIA As String
    Public VMOSTRA_ENTRADA As String
    Public VMOSTRA_FIADO As String

    Public vCONTA_RESUMIDA As String
    Public vDIMINUIR_ESTOQUE As String
    Public vUNIFICAR_COMANDA_COZINHA As String
    Public vPESQUISA_USUARIO As String
    Public vCLIENTERETIROU As String
    Public vEspacoItensCoz As String
    Public vMarcaImpressora As String
    Public vCodigoGarcom As String
    Public vNomeGarcom As String
    Public vJuntar_Itens As String


    ''' <summary>
    ''' Numeric accumulators start at zero and keep their running value between uses until a routine
    ''' assigns them again.
    ''' </summary>
    Public vSoma_Mesa As Double
    Public vValor As Double
    Public vComissao_Garcom As Double

    Public vSoma_Quantidade As Double
    Public vSoma_Valor As Double
    Public vVALOR_TOTAL As Double
    Public vVALOR_DESCONTO As Double
    Public vVALOR_PAGAMENTO_PARCIAL As Double
    Public VVALOR_DINHEIRO As Double
    Public vVALOR_CHEQUE As Double
    Public vVALOR_CARTAO_DEBITO As Double
    Public vVALOR_CARTAO_CREDITO As Double
    Public vVALOR_TICKET As Double
    Public vVALOR_FIADO As Double
    Public vVALOR_SANGRIA As Double
    Public vVALOR_ENTRADA As Double
    Public vVALOR_GARCOM As Double
    Public vVALOR_ENTREGA As Double
    Public vValor_Custo As Double
    Public vVALOR_TROCO As Double
    Public vVALOR_ABERTURA As Double
    Public vSOMA_TOTAL As Double
    Public vSoma_Valor_delivery As Double
    Public vVALOR_APROX_PRODUTO As Double
    Public vSalto_Final_Impressao As Double

    ''' <summary>
    ''' These are shared like the rest, so a value left by one call remains visible to the next call
    ''' that reads it.
    ''' </summary>
    Public ret As Integer
    Public sComando As String
    Public modeloimpressora As String
    Public setmodelo As Integer
    Public vPROX_CUPOM As String

    Public vCPF_SAT As String
    Public vContador As String

    Public vARQUIVOCUPOM As String

End Module
