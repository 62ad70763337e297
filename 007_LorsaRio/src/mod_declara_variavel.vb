' Declares the program's shared state as public fields of one module: text settings and lookup
' values, counters, money totals, dates, flags and six ADODB recordsets. A Module's members are
' shared and can be reached by bare name from any code in the project. All readers and writers
' therefore use the same storage, and a value lasts until some code overwrites it. Code that
' depends on a field must set or reset it before use.
Option Explicit On

Imports System
Imports System.Security.Cryptography

' Para Não Precisar Declarar as Variáveis.
Module mod_declara_variavel
    ''' <summary>
    ''' This holds Nothing until some code assigns a form to it.
    ''' </summary>
    Public frm As Form
    ''' <summary>
    ''' In VB.NET one As clause types every name in its comma list, so all of these, sql included,
    ''' are String and start as Nothing.
    ''' </summary>
    Public vServidor, sql, vCodigo, vPergunta, vPesquisa0, vPesquisa1, vPesquisa2, vSenha_Geral, vMensagem, vCaminho_CR, vAcesso_A_empresa, vRazao_Social_Emitente, vData_Inicial, vData_Final, vDia_Vencimento, vDados_Parcelamento, vNome_Formulario As String
    Public vLeitura_Cheque, vBandeira, vStatus, vNCM, vUsuario, vCaminho_Empresa, vLocal_Acesso, vEstoque_NFe, vModelo_Venda, vSolicitar_Medida, vOptante_Simples, vMensagem_Limite_Cliente, vObrigatorio_Email_Cliente, vAtend_Venda, vCST, vNumero_Contrato, vCaminho_Promob, vCaminho_Email As String
    ''' <summary>
    ''' vDia, vMes, vAno, vData and vVersao are Strings here, so date parts held in them need
    ''' conversion before arithmetic or comparison.
    ''' </summary>
    Public smenserro, vGarantia, vImprimir_Salario, vCargo_Funcionario, vCidade_Empresa, vDia, vMes, vAno, vConexao_Ativa, vAutonumeracao_OC, vVersao, vData, vCGC_EMITENTE, vMODELO_MONTAGEM, vAmbiente, vTipo_Despesa As String
    Public vNA_VEZ, vID_EMPRESA, vId_Empresa_Menu, vRazao_Empresa_Menu, vUF, vNome_Usuario, vOnde_Vou, vReferencia_Obrigatoria, vSistema_Comissao_Montador As String
    Public vIdTitulo, vIdParcela, vIdEmpresa, vIDFornecedor, vId_Historico_Conta, vDescricao_Historico, vD_C, vId_Conta_Contabil, vDescricao_Conta_Contabil, vLancar_Balancete As String
    Public Parametros, App_Path, Empresa, UF, vSomar_Dias_Uteis_Corridos, arquivo_xml_nfe_assinado, arquivo_xml_nfe As String
    Public vVerificar_Montagem, vId_Atendimento_Na_Venda, vObrigatorio_Dados_Cliente, vAgendamento_Obrigatorio As String
    Public sValor, vPesquisa3, vUsuarioSMS, vSenhaSMS, vTelefoneSMS, vInicio_Montagem_SMS, vTermino_Montagem_SMS, vEntrega_Mercadoria_SMS As String
    Public vIdentificacao_Origem_SMS, vDestino_1_SMS, vDestino_2_SMS, vVenda_SMS, vVenda_Cliente_SMS, vUsar_SMS As String
    Public vEntrega_Inicial_str, vConferencia_Medida_str, vLiberacao_Financeira_str, vRevisao_Projeto_str, vImplantacao_Pedido_str, vChegada_Mercadoria_str, vProgramacao_Entrega_str, vProgramacao_Montagem_str As String
    Public vRevisao_Projeto_Acesso As String
    Public vSMTP_EMPRESA, VPORTA, VE_MAIL_DE_ENVIO, VSENHA_E_MAIL As String
    Public vArquivo, vFiltro_Inicial, vFiltro_Final, vHNSegunda, vHNTerca, vHNQuarta, vHNQuinta, vHNSexta, vHNSabado, vHNDomingo, vHoraNormal, vProduto_Planejado, vUm As String
    Public vCodigoBarras, vPorta_Saida, vGarcom, vMesa As String
    Public vImprimir_Comanda_Direto, vPesquisa, vCampo, vNumero, vIMPCMD, vIMPCMDRESULT, vPROXENTREGA, VCONTROLEENTREGA As String
    Public vNUMEROCOMANDA, vMESA1, vNOME_RETIRA, vClienteRetira, vControle_Entrega, vCodFamilia, vJuntar_Itens, vFamAnterior, vNomeFantasia, vAbrirPesquisaProduto As String
    Public vUtilizaSenha, vCodigoCaixa, vHoraABertura, vTurno As String
    ''' <summary>
    ''' The MOSTRA fields are Strings, not Booleans, so any test on them compares text.
    ''' </summary>
    Public vMOSTRA_DINHEIRO, VMOSTRA_CHEQUE, VMOSTRA_CARTAO_DEBITO, VMOSTRA_CARTAO_CREDITO, VMOSTRA_TICKET, VMOSTRA_SANGRIA, VMOSTRA_ENTRADA, VMOSTRA_FIADO, vCONTA_RESUMIDA As String
    Public vGarcomFixo, vCad_Cliente_Comanda, vImp_Compl, vImprimirCozinhaHelp, vImprimirCozinha, vImpressora_Delivery As String
    ''' <summary>
    ''' Integer fields start at 0 and keep their last value between uses, so counters such as
    ''' vContador carry over unless code sets them back to zero.
    ''' </summary>
    Public vContador, vContador1, vTotal_Itens, vQtde_Dias_Entrega, vID_Interno, vContador_Itens, vPrazo_Entrega_Futura, vQuant_Ent_Hora As Integer
    ''' <summary>
    ''' Both start at Date.MinValue until assigned.
    ''' </summary>
    Public vData_Vencimento, vData_Agora As Date
    ''' <summary>
    ''' Double fields start at 0. Running sums such as vSoma1 to vSoma5 and vSoma_Total accumulate
    ''' across calls unless code resets them.
    ''' </summary>
    Public Impostos, vValor, vValor_Custo, vValor_Parcelas, vSoma1, vSoma2, vSoma3, vSoma4, vSoma5, vSoma_Total As Double
    Public vPercentual_Comissao, vAliquota_Simples, vQtde_Itens, vValor_Icms_Simples, vIVA, vBase_ICMS, vDesconto_01, vDesconto_02, vDesconto_03, vDesconto_04, vDesconto_05 As Double
    Public vQuantidade, vPreco, vNovo_Valor_Unitario, vNovo_Valor_Total, vInteger, vValor_Vale_Parcial, vValor_Vale_Final, vTotal_Receber, vTotal_Pagar, vTotal_Receber_Anterior, vTotal_Pagar_Anterior As Double
    Public vValor_Unitario_Item, vMarkup, vValor_Promob, vMargem_Promob, vCusto_promob, vPercentual_Vale_Funcionario, vValor_Acrescimo_Nota As Double
    Public vSalario_Usuario, vComplemento_Usuario, vSalario_Familia, vVale_Refeicao, vVale_Transporte, vVale_Combustivel, vPlano_Saude, vSeguro_Vida, vValor_Hora_Extra_50, vValor_Hora_Extra_100 As Double
    Public vValor_Vale, vValor_Credito_Salario, vValor_Debito_Salario, vValor_Geral_Salario, vValor_Comissao, vCota_Venda, vValor_Para_Comissao As Double
    Public vHora, vMinuto, vHoraSomada, vMinutoSomado, vHoraSomada1, vHoraSomada2, vMinutoSomado1, vMinutoSomado2 As Double
    Public vValor_Custo_Promob, vValor_Venda_Promob As Double
    ''' <summary>
    ''' As New builds each Recordset once, so the field is never Nothing at start. Each is one
    ''' object shared by all callers, so two routines using the same one at once would disturb each
    ''' other's open cursor.
    ''' </summary>
    Public TB As New ADODB.Recordset
    Public TB1 As New ADODB.Recordset
    Public TB2 As New ADODB.Recordset
    Public TBPROD As New ADODB.Recordset
    Public TBPesq As New ADODB.Recordset
    Public TBPesq1 As New ADODB.Recordset
    ''' <summary>
    ''' Boolean fields start False.
    ''' </summary>
    Public vVerifica_Assistencia, vFlag, vFlag1 As Boolean
    Public vCriarSenha As Boolean
    Public xCusto_c_ipi, xAliquota_ICMS, xFrete, xOutros, xMargem, xLucro, xComissao_Vendedor, xComissao_Indicador, xComissao_Montador As Double
    Public xImposto, xValor_ICMS, xValor_Frete, xValor_Outros, xValor_Lucro, xValor_Vendedor, xValor_Indicador, xValor_Montador As Double
    Public vMedia_Consumo, vValor_Combustivel, vAditivo_Consumo, vMedida_Fc, vMedida_Dc, VCoeficienteLiquido, vValorTaxa As Double
    Public vVALOR_TOTAL, vVALOR_DESCONTO, vVALOR_PAGAMENTO_PARCIAL, VVALOR_DINHEIRO, vVALOR_CHEQUE As Double
    Public vVALOR_CARTAO_DEBITO, vVALOR_CARTAO_CREDITO As Double
    Public vVALOR_TICKET, vVALOR_FIADO, vVALOR_SANGRIA, vVALOR_ENTRADA As Double
    Public vVALOR_GARCOM, vVALOR_ENTREGA, vVALOR_TROCO, vVALOR_ABERTURA As Double
    Public vcontagem As Double
    Public vIndexar_Cliente_Comanda As String
    ' Set to 1 by the product and waiter pickers while they fill their tiles.
    Public vDocumento As Integer
    Public vSoma_Valor_delivery, vSoma_Valor, vSoma_Quantidade As Double
    ''' <summary>
    ''' Int32 is the same type as Integer, and it starts at 0.
    ''' </summary>
    Public vQTDE_VIAS_IMPRESSAO_DELIVERY As Int32
    Public vPercTaxa, vTaxa_APP_Delivery, vValor_Adicional_Produto As Double
    Public vStatusAPPDelivery As Boolean
    ''' <summary>
    ''' These _Prev fields are Int32, while the same-named _str fields above are Strings, so the two
    ''' sets are separate storage with separate defaults.
    ''' </summary>
    Public vEntrega_Inicial_Prev, vConferencia_Medida_Prev, vLiberacao_Financeira_Prev, vRevisao_Projeto_Prev, vImplantacao_Pedido_Prev, vChegada_Mercadoria_Prev, vProgramacao_Entrega_Prev, vProgramacao_Montagem_Prev As Int32
    ''' <summary>
    ''' These have the same defaults as the Prev set: 0 until assigned.
    ''' </summary>
    Public vConferencia_medida_Real, vLiberacao_Financeira_Real, vRevisao_Projeto_Real, vImplantacao_Projeto_Real, vChegada_Mercadoria_Real, vProgramacao_Entrega_Real, vProgramacao_Montagem_Real As Int32
    ''' <summary>
    ''' The w-prefixed credit fields are Strings, so numeric work on them needs conversion first.
    ''' </summary>
    Public wColocar_Credito, wCodigo_Cliente, wCredito_Atual, wCredito_Novo, wCredito_Diminuir, wPode_Vender As String
End Module
