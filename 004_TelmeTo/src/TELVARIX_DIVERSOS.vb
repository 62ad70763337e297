Partial Public Class TELVARIX_DIVERSOS

    ''' <summary>
    ''' Members without an explicit value take the previous value plus one, so inserting or
    ''' reordering members renumbers the ones after them.
    ''' </summary>
    Public Enum eSituacaoPis
        SPIS_Valor_Agregado = 1
        SPIS_Valor_Operacao
    End Enum

    Public Enum eFormaPagamento
        FP_Vista = 0
        FP_Prazo
        FP_Outros
    End Enum

    Public Enum eOrigemMercadoria
        Nacional = 0
        Estrangeira_Importacao_direta
        Estrangeira_Adquirida_Mercado_Interno
        Nacional_Importacao_Superior_40
        Nacional_Producao_Conformidade
        Nacional_Importacao_Inferior_40
        Estrangeira_Importacao_Direta_Sem_Similar
        Estrangeira_Adquirida_Mercado_Interno_Sem_Similar
        Nacional_Superior_70
    End Enum

    Public Enum FormatarEM
        Valor = 1
        Data = 2
        ''' <summary>
        ''' By implicit numbering, Texto is 3, DataHora 4 and Hora 5.
        ''' </summary>
        Texto
        DataHora
        Hora
    End Enum


    Public Enum TimeZoneCode
        ''' <summary>
        ''' Values run from 1 to 4. TZDFormatado gives Manaus, and any value outside this list, the
        ''' offset "-04:00".
        ''' </summary>
        TZD_FernadoNoronha = 1
        TZD_Brasilia
        TZD_HorarioVerao
        TZD_Manaus
    End Enum

    Public Enum eTipoNota
        TN_Entrada = 0
        TN_Saida
    End Enum

    Public Enum eTipoImpressao
        Sem_DANFE = 0
        DANFE_Retrato = 1
        DANFE_Paisagem = 2
        DANFE_Simplificada = 3
        DANFE_NFCe = 4
        DANFE_NFCe_Eletronico = 5
    End Enum

    Public Enum eTipoEmissao
        EmissaoNormal = 1
        Contingencia_FS_Form_Seguranca = 2
        ''' <summary>
        ''' This member is implicitly 3, followed by Contingencia_DPEC at 4 and Contingencia_FS_DA
        ''' at 5. Value 8 is not defined.
        ''' </summary>
        Contingencia_SCAN_
        Contingencia_DPEC
        Contingencia_FS_DA
        Contingencia_SVC_AN = 6
        Contingencia_SVC_RS = 7
        Contingencia_NFCe_OffLine = 9
    End Enum

    Public Enum eFinalidade
        Normal = 1
        Complementar
        Ajuste
        DevolucaoRetorno
    End Enum
    Public Enum TributacaoISSQN
        NORMAL = 0
        RETIDA = 1
        SUBSTITUTA = 2
        ISENTA = 3
    End Enum

    ' código da situação tributária para ISSQN - Lei Complementar 116
    Public Enum cRegTribISSQN
        MicroempresaMunicipal = 1
        Estimativa
        SociedadeProfissionais
        Cooperativa
        MicroempresarioIndividual
    End Enum

    Public Enum Modalidade_ICMS_ST
        MODST_Preco_tabelado = 0
        MODST_Lista_Negativa = 1
        MODST_Lista_Positiva = 2
        MODST_Lista_Neutra = 3
        MODST_Margem_Valor_Agregado = 4
        MODST_Pauta_valor = 5
    End Enum


    Public Enum eModalidadeFrete
        MF_Emitente = 0
        MF_Destinatario
        MF_Por_Conta_Terceiros
        ''' <summary>
        ''' Destinatario is 1 and Por_Conta_Terceiros 2, so values 3 to 8 are not defined.
        ''' </summary>
        MF_Sem_Frete = 9
    End Enum


    Public Enum CRT_RegimeTributario
        CRT_SimplesNacional = 1
        CRT_SimplesNacional_RB
        CRT_RegimeNormal


    End Enum

    Public Enum IndicaOperacaoFinal
        Nao_ConsumidorFinal = 0
        Sim_ConsumidorFinal
    End Enum

    Public Enum indIEDest
        ContribuinteICMS = 1
        ContribuinteIsento
        ''' <summary>
        ''' ContribuinteIsento is 2, and the next value is 9.
        ''' </summary>
        NaoContribuinte = 9
    End Enum


    Public Enum idDest
        Interna = 1
        InterEstadual
        Exterior
    End Enum

    Public Enum ICMS_Modalidade
        ''' <summary>
        ''' There is no explicit value, so this enum starts at 0.
        ''' </summary>
        IM_Margem_Valor_Agred
        IM_Pauta_Valor
        IM_Preco_Tabelado
        IM_Valor_Operacao
    End Enum

    Public Enum IndicaPresenca
        NaoAplica = 0
        Operacao_Presencial = 1
        Operacao_Internet = 2
        ''' <summary>
        ''' This member is implicitly 3, filling the gap between the explicit 2 and 4.
        ''' </summary>
        Operacao_Teleatendimento
        Operacao_NFCe_EntregaDomicilio = 4
        Operacao_Outros = 9
    End Enum

    Public Enum eTipoImpressora
        Sweda = 0
        ''' <summary>
        ''' Value 1 is not used.
        ''' </summary>
        Bematech = 2
        DataRegis = 3
    End Enum

    Public Enum indRegra
        Arredondamento = 1
        Truncamento = 2
    End Enum

    Public Enum eTipoProcessoAplicativo
        TPA_Aplicativo_Contribuinte_Proprio = 0
        TPA_Avulsa_Pelo_Fisco = 1
        TPA_Avulsa_Pelo_Site_Fisco = 2
        TPA_Aplicativo_do_Fisco = 3
    End Enum

    Public Enum eTipoAmbiente
        TA_Producao = 1
        TA_Homologacao = 2
    End Enum

    ' Cofins
    Public Enum eCOFINS
        ''' <summary>
        ''' The number in each name equals the member's value. 02 to 04 follow 01 by one step and 07
        ''' to 09 follow 06, so inserting a member breaks that match.
        ''' </summary>
        COFINS_01 = 1 ' Operação Tributável (base de cálculo = valor da operação (alíquota normal
        COFINS_02 ' Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))
        COFINS_03 ' Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)
        COFINS_04 'Operação Tributável (tributação monofásica (alíquota zero)))
        COFINS_06 = 6 '    Operação Tributável (alíquota zero)
        COFINS_07 'Operação Isenta da Contribuição
        COFINS_08 'Operação Sem Incidência da Contribuição
        COFINS_09 'Operação com Suspensão da Contribuição
        COFINS_99 = 99 '    Outras Operações
    End Enum

    Public Enum eCSTPis
        ''' <summary>
        ''' This uses the same numbering as eCOFINS.
        ''' </summary>
        CST_PIS_01 = 1 ' Operação Tributável (base de cálculo = valor da operação (alíquota normal)
        CST_PIS_02 ' Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))
        CST_PIS_03 ' Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)
        CST_PIS_04 'Operação Tributável (tributação monofásica (alíquota zero)))
        CST_PIS_06 = 6 '    Operação Tributável (alíquota zero)
        CST_PIS_07 'Operação Isenta da Contribuição
        CST_PIS_08 'Operação Sem Incidência da Contribuição
        CST_PIS_09 'Operação com Suspensão da Contribuição
        CST_PIS_99 = 99 '    Outras Operações
    End Enum

    ' ICMS00/ICMS10/ICMS20/ICMS70/ICMS90
    Public Enum IcmsTaxCode
        ''' <summary>
        ''' All values are explicit, so member order does not affect them. The Simples Nacional
        ''' members are not listed in numeric order.
        ''' </summary>
        CST_Integralmente = 0
        CST_cobranca_ST = 10
        CST_Reducao_Base_Calculo = 20
        CST_Nao_Trib_Com_Cobranca_ST = 30
        CST_Isenta = 40
        CST_Nao_Tributada = 41
        CST_Suspensao = 50
        CST_Diferimento = 51
        CST_Tributado_Por_ST = 60
        CST_Tributado_Red_Icms_ST = 70
        CST_Outros = 90
        CST_Simples_Nacional_101 = 101
        CST_Simples_Nacional_102 = 102
        CST_Simples_Nacional_103 = 103
        CST_Simples_Nacional_300 = 300
        CST_Simples_Nacional_400 = 400
        CST_Simples_Nacional_201 = 201
        CST_Simples_Nacional_202 = 202
        CST_Simples_Nacional_500 = 500
        CST_Simples_Nacional_900 = 900
    End Enum

    Public Enum eTipoCalculo
        ''' <summary>
        ''' Percentual is 0 and EmValor 1.
        ''' </summary>
        Percentual
        EmValor
    End Enum

    Public Enum IndTot_ValorItem
        ind_NaoEntraValorNF = 0
        ind_EntraValorNF
    End Enum

    Public Enum PaymentMethod
        Dinheiro = 1
        ''' <summary>
        ''' Cheque is 2 up to CreditoLoja 5. ValeRefeicao to ValeCombustivel follow ValeAlimentacao
        ''' as 11 to 13.
        ''' </summary>
        Cheque
        CartaoCredito
        CartaoDebito
        CreditoLoja
        ValeAlimentacao = 10
        ValeRefeicao
        ValePresente
        ValeCombustivel
        Outros = 99
    End Enum


End Class
