Imports System.Windows.Forms
Imports System.Security.Cryptography

''' <summary>
''' Shared helpers for invoice fields: enum codes, field formatting, text cleanup and the modulo
''' 11 check digit. DigitoChave is the only instance member.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> Public Class TELVARIX_DIVERSOS
    ''' <summary>
    ''' TZDFormatado turns a member into offset text. HorarioVerao and FernadoNoronha both give
    ''' -02:00.
    ''' </summary>
    Public Enum eTZD
        '//UTC 0200
        TZD_FernadoNoronha = 1
        '//UTC 0300
        TZD_Brasilia = 2
        '//UTC 0200
        TZD_HorarioVerao = 3
        '//UTC 0400
        TZD_Manaus = 4
        HorarioDeBrasilia = 2
        HorarioVeraoNoBrasil = 3
    End Enum
    ''' <summary>
    ''' FormataCampo tests Tipo against the literals 1, 2 and 3, so Valor, Data and Texto must
    ''' keep these numbers.
    ''' </summary>
    Public Enum FormatarEM
        Valor = 1
        Data = 2
        Texto = 3
        DataHora = 4
    End Enum

    Public Enum eOrigemMercadoria
        ' Resumo:
        '     Origem nacional
        Nacional = 0

        ' Resumo:
        '     Origem estrangeira - Importação direta
        Estrangeira_Importacao_direta = 1

        ' Resumo:
        '     Origem estrangeira - Adquirida no mercado interno
        Estrangeira_Adquirida_Mercado_Interno = 2

        ' Resumo:
        '     Origem nacional, mercadoria ou bem com Conteúdo de Importação superior a 40%
        '     e inferior ou igual a 70%
        Nacional_Importacao_Superior_40 = 3

        ' Resumo:
        '     Origem nacional, cuja produção tenha sido feita em conformidade com os processos
        '     produtivos básicos de que tratam as legislações citadas nos Ajustes
        Nacional_Producao_Conformidade = 4

        ' Resumo:
        '     Origem nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual
        '     a 40%
        Nacional_Importacao_Inferior_40 = 5

        ' Resumo:
        '     Origem estrangeira - Importação direta, sem similar nacional, constante em lista
        '     da CAMEX e gás natural
        Estrangeira_Importacao_Direta_Sem_Similar = 6

        ' Resumo:
        '     Origem estrangeira - Adquirida no mercado interno, sem similar nacional, constante
        '     em lista da CAMEX e gás natural
        Estrangeira_Adquirida_Mercado_Interno_Sem_Similar = 7

        ' Resumo:
        '     Origem nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%%
        Nacional_Superior_70 = 8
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
        Contingencia_SCAN_ = 3
        Contingencia_DPEC = 4
        Contingencia_FS_DA = 5
        Contingencia_SVC_AN = 6
        Contingencia_SVC_RS = 7
        Contingencia_NFCe_OffLine = 9
    End Enum
    Public Enum eTipoProcessoAplicativo
        TPA_Aplicativo_Contribuinte_Proprio = 0
        TPA_Avulsa_Pelo_Fisco = 1
        TPA_Avulsa_Pelo_Site_Fisco = 2
        TPA_Aplicativo_do_Fisco = 3
    End Enum
    Public Enum eTipoNota
        TN_Entrada = 0
        TN_Saida = 1
    End Enum
    Public Enum eTipoCalculo
        Percentual = 0
        EmValor = 1
    End Enum
    Public Enum eTipoAmbiente
        TA_Producao = 1
        TA_Homologacao = 2
    End Enum
    Public Enum ICMS_Modalidade
        IM_Margem_Valor_Agred = 0
        IM_Pauta_Valor = 1
        IM_Preco_Tabelado = 2
        IM_Valor_Operacao = 3
    End Enum
    Public Enum Modalidade_ICMS_ST
        MODST_Preco_tabelado = 0
        MODST_Lista_Negativa = 1
        MODST_Lista_Positiva = 2
        MODST_Lista_Neutra = 3
        MODST_Margem_Valor_Agregado = 4
        MODST_Pauta_valor = 5
    End Enum
    ' Tipos de CST
    Public Enum eCST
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

    Public Enum eCOFINS
        COFINS_01 = 1
        COFINS_02 = 2
        COFINS_03 = 3
        COFINS_04 = 4
        COFINS_06 = 6
        COFINS_07 = 7
        COFINS_08 = 8
        COFINS_09 = 9
        COFINS_99 = 99
    End Enum

    Public Enum eCSTPis
        CST_PIS_01 = 1
        CST_PIS_02 = 2
        CST_PIS_03 = 3
        CST_PIS_04 = 4
        CST_PIS_06 = 6
        CST_PIS_07 = 7
        CST_PIS_08 = 8
        CST_PIS_09 = 9
        CST_PIS_99 = 99
    End Enum

    Public Enum eModalidadeFrete
        MF_Emitente = 0
        MF_Destinatario = 1
        MF_Por_Conta_Terceiros = 2
        MF_Sem_Frete = 9
    End Enum

    'Tipo de pagamento : 
    '00=Pagamento à vista; 
    '01=Pagamento à prazo; 
    '02=Outros. 
    Public Enum eFormaPagamento
        FP_Vista = 0
        FP_Prazo = 1
        FP_Outros = 2
    End Enum
    Public Enum eSituacaoPis
        SPIS_Valor_Agregado = 1
        SPIS_Valor_Operacao = 2
    End Enum
    Public Enum eFinalidade
        Normal = 1
        Complementar = 2
        Ajuste = 3
        DevolucaoRetorno = 4
    End Enum
    Public Enum indIEDest
        ContribuinteICMS = 1
        ContribuinteIsento = 2
        NaoContribuinte = 9
    End Enum
    Public Enum idDest
        Interna = 1
        InterEstadual = 2
        Exterior = 3
    End Enum
    Public Enum IndicaPresenca
        NaoAplica = 0                               ' 0=Não se aplica (por exemplo, Nota Fiscal complementar ou de ajuste);
        Operacao_Presencial = 1                     ' 1=Operação presencial;
        Operacao_Internet = 2                       ' 2=Operação não presencial, pela Internet;
        Operacao_Teleatendimento = 3                ' 3=Operação não presencial, Teleatendimento;
        Operacao_NFCe_EntregaDomicilio = 4           ' 4=NFC-e em operação com entrega a domicílio;
        Operacao_Outros = 9                         ' 9=Operação não presencial, outros.
    End Enum

    Public Enum IndTot_ValorItem
        ind_NaoEntraValorNF = 0                     ' 0=NÃO soma valor total produto no Valor da Nota
        ind_EntraValorNF = 1                        ' 1=SOMA valor total produto na Nota (padrão)
    End Enum

    Public Enum CRT_RegimeTributario
        ' Resumo:
        '     1=Simples Nacional ;
        CRT_SimplesNacional = 1

        ' Resumo:
        '     2=Simples Nacional, excesso sublimite de receita bruta;
        CRT_SimplesNacional_RB = 2

        ' Resumo:
        '     3=Regime Normal
        CRT_RegimeNormal = 3

    End Enum


    Public Enum IndicaOperacaoFinal
        Nao_ConsumidorFinal = 0
        Sim_ConsumidorFinal = 1
    End Enum

    Public Enum TributacaoISSQN
        NORMAL = 0              '0 - Normal 
        RETIDA = 1              '1 - Retida 
        SUBSTITUTA = 2          '2 - Substituta 
        ISENTA = 3              '3 - Isenta 
    End Enum

    Private _DigitoChave As String
    Property DigitoChave() As String
        Get
            Return _DigitoChave
        End Get
        Set(value As String)
            _DigitoChave = value
        End Set
    End Property

    ''' <summary>
    ''' Any value other than the first three falls to -04:00. This includes Manaus and numbers
    ''' outside the enum.
    ''' </summary>
    Public Shared Function TZDFormatado(TZD As eTZD) As String

        If TZD = eTZD.TZD_Brasilia Then
            Return "-03:00"
        ElseIf TZD = eTZD.TZD_FernadoNoronha Then
            Return "-02:00"
        ElseIf TZD = eTZD.TZD_HorarioVerao Then
            Return "-02:00"
        Else
            Return "-04:00"
        End If

    End Function

    ''' <summary>
    ''' Tamanho is the maximum length kept for Valor and Texto; Data and DataHora ignore it. A
    ''' Tipo outside 1 to 4 returns an empty string. For Data and DataHora, CDate throws when
    ''' Campo is not a date.
    ''' </summary>
    Public Shared Function FormataCampo(Campo As String, Tipo As FormatarEM, Tamanho As String, Optional TZD As eTZD = eTZD.TZD_Brasilia) As String
        Dim strValores As String

        Campo = Trim(Campo)

        strValores = ""
        If Tipo = "1" Then
            ' Here dots are thousands separators and the comma is the decimal mark, so
            ' "1.234,56" becomes "1234.56". Order matters: swapping the two Replace calls
            ' would also remove the decimal point.
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", ".")
            strValores = Trim(Mid(Campo, 1, Tamanho))
        ElseIf Tipo = "2" Then
            strValores = Format(CDate(Campo), "yyyy-MM-dd")
        ElseIf Tipo = "3" Then
            strValores = Trim(Mid(Campo, 1, Tamanho))
        ElseIf Tipo = FormatarEM.DataHora Then

            ' The time part is written as 24-hour HH:mm:ss. The offset comes from TZDFormatado.
            strValores = Format(CDate(Campo), "yyyy-MM-ddTHH\:mm\:ss") & TZDFormatado(TZD)
        End If
        Return strValores
    End Function

    ''' <summary>
    ''' Replaces accented letters and some symbols with the character at the same position of
    ''' sSubstituidos. Characters not listed pass through. Blank input returns "".
    ''' </summary>
    Public Shared Function TiraAcentos(sTexto As String) As String
        Dim sPermitidos As String, sSubstituidos As String, iQuant As Integer
        Dim nPosic As String
        Dim sTexto1 As String

        sTexto1 = ""
        sTexto = Trim(sTexto)
        If Trim(sTexto) <> vbNullString Then

            ' Both strings are matched by position, so edit them together. InStr returns the
            ' first match, so a repeated character uses only its first slot. A symbol mapped
            ' to a space disappears if it ends up at either end, because of the final Trim.
            sPermitidos = "áàâÂÁÀãÃçÇòóÓÒéèêÉÈÕõÔôÍíÚú¨ªºº°Ê²ª&$#¨()*{}"
            sSubstituidos = "aaaAAAaAcCooOOeeeEEOoOoIiUu aoooE           "

            For iQuant = 1 To Len(sTexto)
                nPosic = InStr(1, sPermitidos, Mid$(sTexto, iQuant, 1))
                If Val(nPosic) Then
                    sTexto1 = sTexto1 & Mid$(sSubstituidos, Val(nPosic), 1)
                Else
                    sTexto1 = sTexto1 & Mid$(sTexto, iQuant, 1)
                End If
            Next
        End If

        Return Trim(sTexto1)

    End Function

    ''' <summary>
    ''' Strips mask punctuation from numbers, e.g. "12.345.678/0001-90" gives "12345678000190".
    ''' Spaces and all other characters are kept.
    ''' </summary>
    Public Shared Function TiraPonto(sTexto As String) As String

        sTexto = Replace(sTexto, "-", "")
        sTexto = Replace(sTexto, ".", "")
        sTexto = Replace(sTexto, "/", "")
        sTexto = Replace(sTexto, "'", "")
        sTexto = Replace(sTexto, ",", "")
        sTexto = Replace(sTexto, "*", "")
        sTexto = Replace(sTexto, "_", "")
        Return sTexto

    End Function

    ''' <summary>
    ''' Modulo 11 check digit. Weights run from 2 to 9 starting at the rightmost digit and
    ''' restart at 2 after 9. Non-numeric input returns "".
    ''' </summary>
    Public Shared Function Calculo_DV11(strNumero As String) As String
        Dim strSoma As String

        If Not IsNumeric(strNumero) Then
            Calculo_DV11 = ""
            Exit Function
        End If

        Dim iX As Integer
        Dim iNumero As Integer
        Dim iMultiplica As Integer = 2
        Dim iSoma As Integer = 0
        Dim iResult As Integer
        For iX = Len(strNumero) To 1 Step -1
            iNumero = Val(Mid(strNumero, iX, 1)) * iMultiplica
            iSoma += iNumero
            iMultiplica = IIf(iMultiplica >= 9, 2, iMultiplica + 1)
        Next


        ' Example for "1234": 4x2 + 3x3 + 2x4 + 1x5 = 30, 30 Mod 11 = 8, digit 11 - 8 = 3.
        ' Remainders 0 and 1 both give "0", so the result is always a single digit.
        iResult = iSoma Mod 11

        Select Case iResult
            Case 0 : strSoma = "0"
            Case 1 : strSoma = "0"
            Case Else : strSoma = Trim(Str(11 - iResult))
        End Select

        Calculo_DV11 = strSoma


    End Function

    ''' <summary>
    ''' Removes every space, not only the outer ones: "12 34 5" gives "12345". Tabs and other
    ''' whitespace inside the text are kept.
    ''' </summary>
    Public Shared Function TiraBranco(sTexto As String) As String
        Dim sPermitidos As String, sSubstituidos As String, iQuant As Integer
        Dim nPosic As String
        Dim sTexto1 As String

        sTexto1 = ""
        sTexto = Trim(sTexto)
        If Trim(sTexto) <> vbNullString Then

            sPermitidos = " "
            ' With an empty replacement string, Mid returns "", so a found space adds nothing.
            sSubstituidos = ""

            For iQuant = 1 To Len(sTexto)
                nPosic = InStr(1, sPermitidos, Mid$(sTexto, iQuant, 1))
                If Val(nPosic) Then
                    sTexto1 = sTexto1 & Mid$(sSubstituidos, Val(nPosic), 1)
                Else
                    sTexto1 = sTexto1 & Mid$(sTexto, iQuant, 1)
                End If
            Next
        End If

        Return Trim(sTexto1)

    End Function

End Class
