''' <summary>
''' Program-wide state shared by the forms and modules: settings and flags kept as strings, running
''' totals as Doubles, counters, and ADODB recordsets that each routine opens and reopens as it
''' needs them. Routines pass data through these fields instead of parameters. A value stays until
''' some code overwrites or clears it, so the order of calls decides what a routine sees.
''' </summary>
Module mod_variavel
    ''' <summary>
    ''' Holds the last SQL text built for Conexao.Execute, such as the prox_cupom update in
    ''' IMPRIMIR_SAT1; each builder overwrites it before use.
    ''' </summary>
    Public sql As String
    Public wPort As String
    Public vCaminho_Empresa As String
    Public vCaminho_Caixa As String
    Public vSaida_Impressora As String
    Public vLocal_Acesso As String
    Public wLocal_Acesso As String
    Public vLocalAcessoK As String
    Public vID_Empresa As String
    Public vRazao_Social_Emitente As String
    Public vPergunta As String
    Public vMensagem As String
    Public vPesquisa As String
    Public vPesquisa0 As String
    Public vPesquisa1 As String
    Public vPesquisa2 As String
    Public vPesquisa3 As String
    Public vComanda_Mesa As String
    Public vHora_Abertura As String
    Public vData_Abertura As String
    Public vIMPRESSORA_CAIXA As String
    Public vPorta_Saida As String
    Public vUsuario As String
    Public vOnde_Vou As String
    Public vPesquisa_Cliente_Fiado As String
    Public vNome_Cliente_Fiado As String
    Public vTelefone_Cliente_Fiado As String
    Public vProx_CTREC As String
    Public vCODIGOCOMANDA As String
    Public vIDCODIGOCOMANDA As String
    Public vCODIGOMESA As String
    Public vIMPRIMIR_FP_VIA_CLIENTE As String
    Public vImprimirCUPOM As String
    Public iREtorno As Integer
    Public szMensagem As String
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
    Public vCODIGOCAIXA As String
    Public vClienteRetira As String
    Public vBaixaDelivery As String
    Public vTurno As String
    Public vImprimirCancelamento As String
    Public vGarcomDaMesa As String
    Public vImprimirItensCancelados As String
    Public vCNPJEmitente As String
    Public vStringCancelamentoProduto As String
    Public vFormatoMesa As String
    Public vCodigoUF As String
    Public vPasta As String
    Public viToken As String
    Public vImprimir_Fechamento_Caixa As String
    Public vModelo_Gaveta As String
    Public vPorta_Gaveta As String
    Public vSeparar_Cartao As String
    Public vProxima_Comanda As String
    Public vDescricaoProduto As String
    Public vSepara_Prod_Fam_Fecha_Caixa As String
    Public vAgrupar_Produto_Fechamento_Conta As String
    Public vSolicitar_Valor_Fechamento_Caixa As String
    Public vCod_UF_Destino As String
    Public vCNPJ_Emitente As String
    Public vEntregador_No_Caixa As String
    Public vPct As String
    Public vCodigoEmpresa As String
    Public vGerarExcel As String
    Public vWelrizaHabilitado As String
    Public VImp_Duas_Linhas_Produto As String
    Public vCargo_Funcionario As String
    Public vCodigo_Cliente_Vali As String
    Public vPermite_Cancelar_Mesa As String
    Public VCaminhoArquivo As String
    Public vCad_Cliente_Comanda As String
    Public vEmailContador As String
    Public vNome_Empresa As String
    Public wCodigo_Cliente As String
    Public wPergunta_Imprimir_Cancelamento_Cozinha As String
    Public vID_Produto_Fiscal As String
    Public vDescricao_Produto_Fiscal As String
    Public wComandaDiaria As String
    Public wEmail_Baixa_Manual_Estoque As String
    Public wEmail_Proprietario As String
    ''' <summary>
    ''' Inputs to Salvar_Cupom_Fiscal, which inserts the code, CPF and path into cupom_fiscal and
    ''' then clears them; vDataCupom is not read there, because the date comes from Now.
    ''' </summary>
    Public vCodigoCupom As String
    Public vCPFCupom As String
    Public vDataCupom As String
    ''' <summary>
    ''' Declared as String, so when Salvar_Cupom_Fiscal sets it to 0 it holds "0" rather than an
    ''' empty text.
    ''' </summary>
    Public vValorCupom As String
    Public vCaminhoCupom As String

    Public vData_Vencimento_Titulo As String
    Public vData_Hoje As String
    Public vDias As Integer
    Public wCredito_Atual As Double
    Public wCredito_Novo As Double
    Public wCredito_Acrescentar As Double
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
    Public vVALOR_APP_DELIVERY As Double
    Public vValor_Custo As Double
    Public vVALOR_TROCO As Double
    Public vVALOR_ABERTURA As Double
    Public vSOMA_TOTAL As Double
    Public vSoma_Valor_delivery As Double
    ''' <summary>
    ''' Approximate tax of one SAT item, set in IMPRIMIR_SAT1 as the item grid's column 0 value ×
    ''' its column 2 value × (federal + state rate from tbl_ncm) / 100; for example 2 × 10.00 × (10
    ''' + 8) / 100 = 3.6. It stays 0 when the product's NCM has no row.
    ''' </summary>
    Public vVALOR_APROX_PRODUTO As Double
    Public vVALOR_APROX_PRODUTO_TOTAL As Double
    Public vSoma_Garcom As Double
    Public vAdicionarTaxaPreco As Double
    ''' <summary>
    ''' Coupon total read by Salvar_Cupom_Fiscal, which stores it with its decimal comma turned into
    ''' a dot.
    ''' </summary>
    Public vAcumuloValorCupom As Double
    Public vDebito_Mastercard As Double
    Public vDebito_Visa As Double
    Public vDebito_Elo As Double
    Public vDebito_Outros As Double
    Public vSalto_Final_Impressao As Double
    Public vCredito_Mastercard As Double
    Public vCredito_Visa As Double
    Public vCredito_Elo As Double
    Public vCredito_Outros As Double

    Public ret As Integer
    Public sComando As String
    Public modeloimpressora As String
    Public setmodelo As Integer
    Public vQuantidadeMesaAberta As Integer
    Public vQuantidadeDeliveryAberto As Integer

    ''' <summary>
    ''' Next coupon number from empresa.prox_cupom, padded on the left with zeros to six digits; it
    ''' names the XML file and is passed to TELVARIX_INICIA_XML, and the table is then set to this
    ''' value plus 1.
    ''' </summary>
    Public vPROX_CUPOM As String
    ''' <summary>
    ''' CPF typed into the InputBox in IMPRIMIR_SAT1 and sent as the recipient; InputBox returns an
    ''' empty string when cancelled.
    ''' </summary>
    Public vCPF_SAT As String
    ''' <summary>
    ''' Item number of the coupon, kept as text: it starts at 1 and goes up by 1 through CInt and
    ''' CStr, only for items whose product is found.
    ''' </summary>
    Public vContador As String
    ''' <summary>
    ''' XML file name, such as "000042-CFe.xml", reset to empty at the start of IMPRIMIR_SAT1 and
    ''' used to find the file for sending and printing.
    ''' </summary>
    Public vARQUIVOCUPOM As String
    Public vImpressoraSAT As String
    Public vContagem As Integer

    ''' <summary>
    ''' Inputs to Log, which inserts them into the log table and clears all four afterwards.
    ''' </summary>
    Public log_data As String
    Public log_Usuario As String
    Public log_movimento As String
    Public log_formulario As String
    Public vData_Agora As Date
    Public vHora As Double
    Public vMinuto As Double
    Public vHoraSomada As Double
    Public vMinutoSomado As Double
    Public vHoraSomada1 As Double
    Public vHoraSomada2 As Double
    Public vMinutoSomado1 As Double
    Public vMinutoSomado2 As Double
    Public vHNSegunda As String
    Public vHNTerca As String
    Public vHNQuarta As String
    Public vHNQuinta As String
    Public vHNSexta As String
    Public vHNSabado As String
    Public vHNDomingo As String
    Public vHoraNormal As String
    Public vDia As String
    Public vMes As String
    Public vAno As String
    Public vQuantidade As Double
    Public vContador_Dias As Integer
    Public vIndexar_Cliente_Comanda As String
    Public wAliquota_Imposto As Double
    Public wTaxa_Cartao As Double
    Public wCaminhoXML As String
    Public wSalvarXML As String
    Public wPastaConfirmacao As String
    Public vTamanho_Bobina As String
    Public vAmbienteSAT As String
    Public vAssinaturaDigital As String
    Public vStatusCPF As Boolean
    Public wTaxa_Consumacao As Double
    Public wTaxa_Consumacao_Total As Double
    Public wAguardando_Impressao As String
    Public wAguardar_Impressao As String
    Public wImpresso As String
    Public wUsa_Welriza As String

    ''' <summary>
    ''' Each is created once with New, so none is Nothing at start. They are shared: IMPRIMIR_SAT1
    ''' assigns a new Recordset to TB2, TBPESQ and TBPESQ1 and closes it, so a routine that keeps
    ''' one of these open must not call it in between.
    ''' </summary>
    Public TB As New ADODB.Recordset ' Representa a estrutura da tabela
    Public TBK As New ADODB.Recordset ' Representa a estrutura da tabela
    Public TB1 As New ADODB.Recordset ' Representa a estrutura da tabela 1
    Public TB2 As New ADODB.Recordset ' Representa a estrutura da tabela 2

    Public TBPESQ As New ADODB.Recordset ' Representa a estrutura da tabela Pesq
    Public TBPESQ1 As New ADODB.Recordset ' Representa a estrutura da tabela Pesq 1
    Public TBPESQ2 As New ADODB.Recordset ' Representa a estrutura da tabela Pesq 2
    Public TBComanda As New ADODB.Recordset ' Representa a estrutura da tabela Comanda
    Public TBCom_A As New ADODB.Recordset ' Representa a estrutura da tabela Com_A
    Public TBProd As New ADODB.Recordset ' Representa a estrutura da tabela Produto
    Public TBProdCom As New ADODB.Recordset ' Representa a estrutura da tabela ProdCom
    Public TBAdicional As New ADODB.Recordset ' Representa a estrutura da tabela Adicional
    Public TBCategoria As New ADODB.Recordset ' Representa a estrutura da tabela Categoria
End Module
